' Handles the line and header work of the albarán form: deleting detail lines, pushing header
' dates into the lines, opening a document from another form, printing, and starting a new
' document. EliminarLineasSeleccionadas checks permissions and asks for confirmation. It then
' calls EliminarLinea once for each selected row that passes its checks, and only afterwards
' removes those rows from the grid, so EliminarLinea can still read each row's cells.
' EliminarLinea undoes a line's database effects: it gives back served quantities on linked order
' lines, returns stock, deletes the line, and rebuilds rental availability. When the document has
' no number yet, the per-user number from objFunciones.UsuarioNum is used as the document key.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports Funciones.clsFunciones
Imports Informes.clsInformes
Imports Auxiliares.clsAuxiliares
Imports DevExpress.Utils.Svg
Imports Funciones
Imports System.Net.Mail
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Office.Utils
Imports DevExpress.Printing
Imports DevExpress.Office.Drawing

Partial Public Class frmAlbaranesClientes
    Inherits XtraForm

    ''' <summary>
    ''' Reverses one grid row, addressed by its row handle nRow, in the database. The grid row
    ''' itself is left in place for the caller to remove.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)
        Dim strSql As String
        Dim objTablaPedidos As DataTable
        Dim objRowPedido As DataRow
        Dim strNumeroDoc As String
        Dim bolCompraVenta As Boolean
        Dim strReferencia As String
        Dim strDescripcion As String
        Dim fecFechaInicio As Date
        Dim fecFechaFin As Date
        Dim numCdAlmacen As Integer
        Dim numCantidad As Single
        Dim nIdConAlbCliente As Long
        Dim numPrecio As Single
        Dim sNumPedido As String
        Dim nIdConPedCliente As Long
        Dim numDto As Single
        Dim numImporte As Single

        ' An unsaved document has an empty txtNumeroDoc, so its lines are keyed by the user's
        ' number instead.
        If txtNumeroDoc.Text <> "" Then
            strNumeroDoc = txtNumeroDoc.Text
        Else
            strNumeroDoc = objFunciones.UsuarioNum
        End If
        ' A line taken from an order line (id above zero) gives its quantity back to that order
        ' line. For example, numServidas 5 minus a line quantity of 2 leaves 3, so that part of
        ' the order counts as pending again. The quantity goes through PuntosXComas before it is
        ' placed in the SQL text.
        If objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "nIdConPedCliente")) > 0 Then
            strSql = "UPDATE ConPedClientes SET numServidas=numServidas-" & "(" & objFunciones.PuntosXComas(CSng(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numCantidad")), False) & ")" & " WHERE strReferencia='" & objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strReferencia")).Replace("'", "''") & "' AND nIdConPedCliente=" & CType(GridDetallesView, GridView).GetRowCellValue(nRow, "nIdConPedCliente") & " AND strNumPedido='" & objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "sNumPedido")).Replace("'", "''") & "'"
            objFunciones.ExecuteSql(strSql)
        End If
        ' For a lot line, the row's reference is matched against strLote of the order lines. Each
        ' order line in that lot has its own numCantidad subtracted from numServidas, not this
        ' row's quantity.
        If CBool(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "bolLote")) Then
            strSql = "SELECT nIdConPedCliente, strNumPedido, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPedClientes WHERE strNumPedido='" & objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "sNumPedido")).Replace("'", "''") & "' AND strLote='" & objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strReferencia")).Replace("'", "''") & "' AND nIdLoteCon=" & CInt(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "nIdLoteCon"))
            objTablaPedidos = objFunciones.LlenarDataTable(strSql)
            For Each objRowPedido In objTablaPedidos.Rows
                strSql = "UPDATE ConPedClientes SET numServidas=numServidas-" & "(" & objFunciones.PuntosXComas(CSng(objRowPedido.Item("numCantidad")), False) & ")" & " WHERE strReferencia='" & objFunciones.QuitarNulo(objRowPedido.Item("strReferencia")).Replace("'", "''") & "' AND nIdConPedCliente=" & objFunciones.QuitarNulo(objRowPedido.Item("nIdConPedCliente")) & " AND strNumPedido='" & objFunciones.QuitarNulo(objRowPedido.Item("strNumPedido")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(strSql)
            Next
        End If

        ' Only articles flagged bolCompraVenta in Articulos get stock back, as an "ENTRADA" into
        ' the row's warehouse for the row's quantity.
        bolCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strReferencia"), NumTipoDato.CadenaCondicion, NumTipoDato.BooleanoInsercion, "")
        If bolCompraVenta Then
            objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numCantidad")))), 0)
        End If

        ' Values are copied into locals for the availability and pending-return steps that follow
        ' the delete. A date cell that is not a date leaves its local at the default Date value.
        strReferencia = objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strReferencia"))
        strDescripcion = objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strDescripcion"))
        If IsDate(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "fecFechaInicio")) Then
            fecFechaInicio = CType(GridDetallesView, GridView).GetRowCellValue(nRow, "fecFechaInicio")
        End If
        If IsDate(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "fecFechaFin")) Then
            fecFechaFin = CType(GridDetallesView, GridView).GetRowCellValue(nRow, "fecFechaFin")
        End If
        numCdAlmacen = objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numCdAlmacen"))
        numCantidad = CSng(objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numCantidad")))
        numPrecio = CSng(objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numPrecio")))
        nIdConAlbCliente = objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "nIdConAlbCliente"))
        sNumPedido = objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "sNumPedido"))
        nIdConPedCliente = objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "nIdConPedCliente"))
        numDto = objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numDto"))
        numImporte = objFunciones.QuitarNuloN(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "numImporte"))
        ' The delete matches both the line id and the reference.
        strSql = "DELETE FROM ConAlbClientes WHERE nIdConAlbCliente=" & CInt(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "nIdConAlbCliente")) & " AND strReferencia='" & objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nRow, "strReferencia")).Replace("'", "''") & "'"
        objFunciones.ExecuteSql(strSql)
        ' Availability is rebuilt only when availability control is on in the general
        ' configuration and the document is a rental. Lines with reference "." carry no article,
        ' so they are skipped.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            If strReferencia <> "." Then
                ' Removes this albarán line's availability entry, sending quantity 0 with
                ' "ELIMINAR".
                objDisponibilidad.CrearDisponibilidad("Albarán", strNumeroDoc, strReferencia, nIdConAlbCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, 0, "ELIMINAR", lstProcesos)

                ' Reads the linked order line again after numServidas was already reduced above,
                ' so the pending quantity is current.
                strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente" &
                             " FROM ConPedClientes WHERE strNumPedido = '" & sNumPedido.Replace("'", "''") & "'" &
                             " AND nIdConPedCliente=" & nIdConPedCliente
                objTablaPedidos = objFunciones.LlenarDataTable(strSql)
                ' Only an exact single match recreates the order's availability. Its quantity is
                ' numCantidad minus numServidas; for example, 10 ordered with 3 still served gives
                ' 7. With zero or several matching rows, nothing is recreated.
                If objTablaPedidos.Rows.Count = 1 Then
                    objRowPedido = objTablaPedidos.Rows.Item(0)
                    objDisponibilidad.CrearDisponibilidad("Pedido", objRowPedido.Item("strNumPedido"), objRowPedido.Item("strReferencia"), CLng(objRowPedido.Item("nIdConPedCliente")), CInt(objRowPedido.Item("numCdAlmacen")), CDate(objRowPedido.Item("fecFechaInicio")), CDate(objRowPedido.Item("fecFechaFin")), CSng(objRowPedido.Item("numCantidad") - objRowPedido.Item("numServidas")), "CREAR", lstProcesos)
                End If
            End If
        End If

        ' Removes any pending-return rows recorded against this line id.
        strSql = "DELETE From ConAlbClientes_Pendientes_Dev WHERE numIdLinea=" & nIdConAlbCliente
        objFunciones.ExecuteSql(strSql)

        ' In ALTAS the document is new anyway; otherwise the document is flagged as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True
    End Sub

    ''' <summary>
    ''' Validates, confirms and deletes the selected grid lines, then refreshes totals and
    ''' statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim nContLineas As Integer
        Dim nIndexRowGrid As Integer
        Dim nOpcionMensaje As MsgBoxResult
        Dim strNumeroDoc As String

        With GridDetallesView
            ' Focus moves away from the grid and pending messages are processed before the
            ' selection is read.
            txtReferencia.Focus()
            Application.DoEvents()
            ' The per-user NoElimDocNiDetal restriction applies only to existing documents; lines
            ' of a document being created can always be removed.
            If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
                If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                    objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                    Exit Sub
                End If
            End If
            If .SelectedRowsCount = 0 Then Exit Sub
            ' A single selection is confirmed by naming the focused row's reference and
            ' description; several selections get a generic question.
            If .SelectedRowsCount = 1 Then
                nOpcionMensaje = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia " & objFunciones.QuitarNulo(.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(.GetFocusedRowCellValue("strDescripcion")) & ".?", False, True, False, "", "")
                If nOpcionMensaje <> MsgBoxResult.Yes Then Exit Sub
            Else
                nOpcionMensaje = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
                If nOpcionMensaje <> MsgBoxResult.Yes Then Exit Sub
            End If

            ' When line reordering is active, lines are renumbered before any are deleted.
            If bMoverLineasActivado Then RenumerarLineas(True)
            ' Negative handles, such as group rows, are skipped. Lines with reference "." are
            ' deleted without further checks.
            For nContLineas = 0 To .SelectedRowsCount - 1
                If Not .GetSelectedRows(nContLineas) < 0 Then
                    nIndexRowGrid = .GetSelectedRows(nContLineas)
                    If objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nIndexRowGrid, "strReferencia")) = "." Then
                        EliminarLinea(nIndexRowGrid)
                    Else
                        ' On rentals, a line with returned or rented quantity (numDevAlq above
                        ' zero) is blocked unless its article has bNoControlDispo set.
                        If chkAlquiler.Checked Then
                            If CInt(CType(GridDetallesView, GridView).GetRowCellValue(nIndexRowGrid, "numDevAlq")) > 0 Then
                                Dim bNoControlDispo As Boolean = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nIndexRowGrid, "strReferencia")), NumTipoDato.CadenaCondicion, NumTipoDato.BooleanoInsercion, "")
                                If Not bNoControlDispo Then
                                    objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Alquiladas.", False, False, False, "", "")
                                    ' If the first selected line is blocked, nothing has been
                                    ' deleted and the method returns. Otherwise DeseleccionarDesde
                                    ' clears the selection from this position on, so
                                    ' DeleteSelectedRows removes only the rows already processed
                                    ' by EliminarLinea.
                                    If nContLineas = 0 Then Return
                                    DeseleccionarDesde(GridDetallesView, nContLineas)
                                    Exit For
                                End If
                            End If
                        End If
                        ' Lines with numServidas above zero are blocked the same way, whether or
                        ' not the document is a rental.
                        If CInt(CType(GridDetallesView, GridView).GetRowCellValue(nIndexRowGrid, "numServidas")) > 0 Then
                            objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Facturadas.", False, False, False, "", "")
                            If nContLineas = 0 Then Return
                            DeseleccionarDesde(GridDetallesView, nContLineas)
                            Exit For
                        End If
                        EliminarLinea(nIndexRowGrid)
                    End If
                End If
            Next

            ' Removes from the grid exactly the rows that EliminarLinea handled, then recalculates
            ' the totals.
            .DeleteSelectedRows()
            .UpdateCurrentRow()
            MostrarTotales()

            ' Restores ascending order on the ordering column and shows it again after
            ' renumbering.
            If bMoverLineasActivado Then
                .Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                .Columns(OrderFieldName).Visible = True
            End If
            Application.DoEvents()
            ' With no lines left, the customer can be changed again.
            If .RowCount = 0 Then slueNombre.Enabled = True
            If txtNumeroDoc.Text = "" Then
                strNumeroDoc = objFunciones.UsuarioNum
            Else
                strNumeroDoc = txtNumeroDoc.Text
            End If
            CalcularPartidasEstadisticas(strNumeroDoc)
        End With
    End Sub

    ''' <summary>
    ''' Keeps the header start and return dates consistent and, when bCambioFechas is set, offers to
    ''' copy them into every line. Nothing happens in CONSULTAS mode.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        Dim strSql As String
        Dim strNumeroDoc As String
        Dim nOpcionMensaje As MsgBoxResult

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' A start date later than the return date is corrected by moving the return date up to
            ' the start date, and the call ends there without touching the lines.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If GridDetallesView.RowCount > 0 Then
                    Dim nContLineas As Integer

                    If txtNumeroDoc.Text = "" Then
                        strNumeroDoc = objFunciones.UsuarioNum
                    Else
                        strNumeroDoc = txtNumeroDoc.Text
                    End If

                    ' The dates are copied only after confirmation, and only if no article line
                    ' comes from an order.
                    nOpcionMensaje = objMsgBoxVoz.Show("¿Desea Actualizar las nuevas Fechas de Inicio y Devolución en Todas las Líneas?", False, True, False, "", "")
                    If nOpcionMensaje = MsgBoxResult.Yes Then
                        For nContLineas = 0 To GridDetallesView.RowCount - 1
                            If objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nContLineas, "strReferencia")) <> "." Then
                                ' One order-linked article line cancels the whole change. The
                                ' header dates are restored from the stored line dates when the
                                ' document is unsaved, or from fecFechaSolicitud and
                                ' fecFechaEntrega of AlbClientes when it has a number.
                                If CDbl(objFunciones.QuitarNulo(CType(GridDetallesView, GridView).GetRowCellValue(nContLineas, "nIdConPedCliente"))) <> 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que vengan de un Pedido", False, False, False, "", "")
                                    If txtNumeroDoc.Text = "" Then
                                        dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("ConAlbClientes", "fecFechaInicio", "strNumAlbaran", strNumeroDoc, NumTipoDato.CadenaCondicion, NumTipoDato.FechaInsercion, ""))
                                        dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("ConAlbClientes", "fecFechaFin", "strNumAlbaran", strNumeroDoc, NumTipoDato.CadenaCondicion, NumTipoDato.FechaInsercion, ""))
                                        Exit Sub
                                    End If
                                    Dim fecFechaInicio As Date = objFunciones.Vinculo("AlbClientes", "fecFechaSolicitud", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.CadenaCondicion, NumTipoDato.FechaInsercion, "")
                                    dtFechaInicio.EditValue = fecFechaInicio
                                    Dim fecFechaFin As Date = objFunciones.Vinculo("AlbClientes", "fecFechaEntrega", "strNumAlbaran", txtNumeroDoc.Text, NumTipoDato.CadenaCondicion, NumTipoDato.FechaInsercion, "")
                                    dtFechaDevol.EditValue = fecFechaFin
                                    Exit Sub
                                End If
                            End If
                        Next

                        ' Availability is rebuilt from the grid before the new dates are written
                        ' to all lines of the document in dd/MM/yyyy form. MostrarDetalles then
                        ' reloads the grid.
                        ReconstruirDisponibilidadRejilla()

                        strSql = "UPDATE ConAlbClientes SET fecFechaInicio='" & Format$(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format$(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'" & " WHERE strNumAlbaran='" & strNumeroDoc.Replace("'", "''") & "'"
                        objFunciones.ExecuteSql(strSql)

                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        If chkAlquiler.Checked And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            ' Rental days count both ends. For example, a start on the 1st and a return on the 3rd
            ' gives a DateDiff of 2 plus 1, which is 3. This is skipped in ALTAS.
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If
        ' Mirrors the header dates into dtInicio and dtFin.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

    End Sub

    ''' <summary>
    ''' Opens the document given by strCodigo from elsewhere in the program, but only when the form
    ''' is in CONSULTAS mode or has no mode yet. Any other mode keeps the current edit and shows a
    ''' warning.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(ByVal strCodigo As String)
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" And CtlBarraMtoGestion1.ModoBarra <> Nothing Then
            objMsgBoxVoz.Show("No se Puede Cargar el Albarán en este Momento", False, False, False, "", "")
            Me.Focus()
            Exit Sub
        Else
            Me.MdiParent = frmPrincipal
            Me.Show()
            ' The code is placed in sItemBuscarKeyDown before CargarDocumento runs.
            sItemBuscarKeyDown = strCodigo
            CargarDocumento()
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows the report list for "Albarán de Ventas".
    ''' </summary>
    Private Sub Informes()
        objInformes.MuestraInformes("Albarán de Ventas")
    End Sub

    ''' <summary>
    ''' Previews the saved document. An unsaved document has no number and is not printed. The
    ''' special-prices notice is only a warning, and printing continues after it.
    ''' </summary>
    Private Sub Imprimir()
        If txtNumeroDoc.Text = "" Then Exit Sub
        If chkUtilPREesp.Checked Then objMsgBoxVoz.Show("Este Albarán Utiliza Precios Especiales", False, False, False, "Seleccione el Informe adecuado", "")
        ' Line numbers are refreshed first so the preview shows the current order.
        If bMoverLineasActivado Then RenumerarLineas(True)
        objInformes.VistaPrevia("AlbClientes", txtNumeroDoc.Text, CLng(txtCodigo.EditValue), "strNumAlbaran", chkAlquiler.Checked, "", False)
    End Sub

    ''' <summary>
    ''' Clears the form and prepares a new document in ALTAS mode. It defaults to series "A" and the
    ''' current date, then unless bNoDesplegar is set, opens the customer lookup.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)
        objFunciones.BorrarPantalla(Me)
        NavigationFrameDetalle.SelectedPageIndex = 0

        slueSerie.Text = "A"
        AsignarValoresDefecto()
        dtFecha.EditValue = Now
        CtlBarraMtoGestion1.aceVinculos.Visible = False
        ' Mandatory-field checks and validation run on the empty form so the required controls are
        ' marked from the start.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

        slueNombre.Focus()
        CargarDatosVinculados()
        EditarColumnas(True)
        NavigationAltasRef.SelectedPageIndex = 1
        Application.DoEvents()
        VisualizacionBotonesBarra("CANCELAR")
        ' The bar switches to ALTAS here, so the ALTAS checks further down always see that mode.
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        ' When the user works with digital signatures, the signature viewer is hidden on a new
        ' document.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then picVerFirma.Visible = False

        slueNombre.Enabled = True

        VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()

        nbAltaCliPro.Visible = True
        NavigationFrameDetalle.SelectedPageIndex = 0
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then CtlBarraMtoGestion1.BotonCrearDocDeDoc = True
        ' The last number is read from Contadores: the row is named "ALBARANESVENTAS" plus the
        ' year in txtAño, and the column is named after the series text.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "ALBARANESVENTAS" & CInt(txtAño.EditValue), NumTipoDato.CadenaCondicion, NumTipoDato.NumeroInsercion, ""))
        MostrarDetalles()
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        CtlBarraMtoGestion1.aceUtilidades.Visible = True
        ControlInfoModo()

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            NavigationAltasRef.SelectedPageIndex = 1
            tnpAñadir.Visible = True
        End If
        ' The group, subgroup and group-image columns are shown while lines are being added.
        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

        Application.DoEvents()
        BloquearControlesCONSULTA(True)
        ' bNoDesplegar lets a caller start a new document without opening the customer lookup.
        If Not bNoDesplegar Then slueNombre.ShowPopup()
    End Sub
End Class
