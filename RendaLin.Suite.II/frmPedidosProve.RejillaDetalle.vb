' Builds and manages the detail grid of a supplier order. MostrarDetallesDOCUMENTOS defines the
' columns, fills the grid from the caller's query on ConPedProveedores, attaches the lookup lists,
' and shows or hides columns depending on rental mode and the user's settings. CalcularIva
' recalculates tax on the stored lines and then reloads the details and totals. PanelAltaArticulos
' opens the article entry panel with a default warehouse and the header dates.
' EliminarLineasSeleccionadas asks for confirmation and checks the whole selection, then calls
' EliminarLinea for the selected rows to undo served quantities on linked supplier quote lines and
' delete the stored lines, and finally removes the rows from the grid and recomputes totals and
' statistics.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The steps run in a fixed order. The columns are defined and the grid is built and filled
    ''' from lSql first, then lookups and visibility are applied, because those later steps find
    ''' columns by field name. bPrimeraVez is False only until the end of the first call, so saved
    ''' column positions and editable marks are loaded once, on that first call.
    ''' </summary>
    Public Sub MostrarDetallesDOCUMENTOS(ByVal lSql As String, ByRef sTipoCliProRef As String, ByVal sTablaCon As String, ByVal sIdLineaDoc As String,
                                         ByVal sNomCaptionServ As String, ByVal sNombreDocVin As String, ByVal sNombreIdLinVin As String,
                                         ByVal sTipoDoc As String, ByVal sNombrePrecio As String)
        Dim Grid As New Funciones.DiseñoGrid
        Dim dsDll As New DataSet

        ' Each row gives caption, field name, width and format type. For example, {"Precio",
        ' "numCoste", "70", "Precio"} gives a numCoste column captioned Precio, 70 wide.
        ' sNomCaptionServ supplies the header of numServidas, and sIdLineaDoc names the line id
        ' field.
        Grid.sDatosGridView = {{"Nº", OrderFieldName, "70", "Entero"},
                               {" ", "imgImagenes", "25", "Object"},
                               {"DISPONIBLES", "sDispo", "90", "Texto"},
                               {"Referencia", "strReferencia", "100", "Texto"},
                               {" ", "imgNoDisponibles", "25", "Object"},
                               {"Descripción", "strDescripcion", "200", "Memo"},
                               {"Cantidad", "numCantidad", "90", "Cantidad"},
                               {" ", "imgImagen", "25", "Object"},
                               {sNomCaptionServ, "numServidas", "85", "Cantidad"},
                               {"Precio", "numCoste", "70", "Precio"},
                               {"% Dto.", "numDto", "80", "Porcentaje"},
                               {"Importe", "numImporte", "90", "Importe"},
                               {"Días", "numDiasAlq", "70", "Entero"},
                               {"Coef.", "numCoeficiente", "70", "Cantidad"},
                               {"F. Inicio", "fecFechaInicio", "80", "Fecha"},
                               {"F. Fin", "fecFechaFin", "80", "Fecha"},
                               {"L", "bolLote", "30", "CheckBox"},
                               {"ID Lote", "nIdLoteCon", "70", "Entero"},
                               {"ID Línea", sIdLineaDoc, "30", "Entero"},
                               {" ", "bNoImprimirLinea", "40", "CheckBox"},
                               {"ↆ", "GrupoRef", "20", "Memo"},
                               {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                               {" ", "imgGrupoRef", "25", "Object"},
                               {"ↆ", "SubGrupoRef", "20", "Memo"},
                               {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"},
                               {"Nº Presupuesto", "sNumPresupuesto", "120", "Texto"},
                               {"Lote", "strLote", "80", "Texto"},
                               {"Almacen", "numCdAlmacen", "120", "Entero"},
                               {"Nº Pedido", "strNumPedido", "90", "Texto"},
                               {"nIdConPreProve", "nIdConPreProve", "70", "Entero"},
                               {"N", "bolNegrita", "30", "CheckBox"},
                               {"S", "bolSubRayado", "30", "CheckBox"},
                               {"I", "bolItalica", "30", "CheckBox"},
                               {"T", "bolTachado", "30", "CheckBox"},
                               {"Fuente", "strFuenteDescri", "90", "Texto"},
                               {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                               {"ColorFuente", "numColorFuente", "70", "Entero"},
                               {"ColorFondo", "numColorFondo", "70", "Entero"},
                               {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                               {"Formula Dto.", "strFormulaDto", "120", "Texto"}}

        ' The builder's result becomes the grid's data source. It receives the column table above,
        ' the table name ConPedProveedores and the caller's query.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", Grid.sDatosGridView, "",
                                                                        "ConPedProveedores", lSql, True, bPrimeraVez, False, False, False, Nothing)

        ' lSql is ByVal, so reusing it for the lookup queries does not change the caller's string.
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción",
                                             150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)
        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción",
                                             150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)
        ' The warehouse list pairs the code numCdAlmacen with the name strNomAlmacen, whereas the
        ' two lists above show strDescripcion for both the value and the display field.
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen",
                                             150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Hidden columns keep their data, so EliminarLinea can still read bolLote, nIdLoteCon and
        ' the formatting fields with GetRowCellValue.
        GridDetallesView.Columns("bolLote").Visible = False
        GridDetallesView.Columns("nIdLoteCon").Visible = False
        GridDetallesView.Columns("bolNegrita").Visible = False
        GridDetallesView.Columns("bolSubRayado").Visible = False
        GridDetallesView.Columns("bolItalica").Visible = False
        GridDetallesView.Columns("bolTachado").Visible = False
        GridDetallesView.Columns("strFuenteDescri").Visible = False
        GridDetallesView.Columns("numFuenteSize").Visible = False
        GridDetallesView.Columns("numColorFuente").Visible = False
        GridDetallesView.Columns("numColorFondo").Visible = False
        ' The ordering column stays hidden here. EliminarLineasSeleccionadas shows it and sorts by
        ' it when line moving is active.
        GridDetallesView.Columns(OrderFieldName).Visible = False
        ' The print column header shows an icon instead of text, aligned to the far end.
        GridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
        GridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
        GridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far
        ' Rental fields appear only on rental orders. The Else branch shows them again, so a later
        ' call after chkAlquiler changes reverses an earlier hide.
        If chkAlquiler.Checked = False Then
            GridDetallesView.Columns("numCoeficiente").Visible = False
            GridDetallesView.Columns("numDiasAlq").Visible = False
            GridDetallesView.Columns("fecFechaFin").Visible = False
            GridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            GridDetallesView.Columns("numCoeficiente").Visible = True
            GridDetallesView.Columns("numDiasAlq").Visible = True
            GridDetallesView.Columns("fecFechaFin").Visible = True
            GridDetallesView.Columns("fecFechaInicio").Visible = True
        End If
        GridDetallesView.Columns("sDispo").Visible = False
        ' The no-availability icon uses the same condition as the availability update in
        ' EliminarLinea: availability control enabled and a rental order.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            GridDetallesView.Columns("imgNoDisponibles").Visible = True
        Else
            GridDetallesView.Columns("imgNoDisponibles").Visible = False
        End If
        GridDetallesView.Columns("nIdConPreProve").Visible = False
        GridDetallesView.Columns("strNumPedido").Visible = False
        GridDetallesView.Columns("nIdConPedProve").Visible = False
        GridDetallesView.OptionsView.ShowFooter = False
        GridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
        GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        ' For users who may not see prices, the price columns are turned off and the footer frame
        ' is hidden.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objDesignerGridBand.ApagarColumnasPrecios(Me.GridDetalles)
            NavigationFramePie.Visible = False
        End If
        If bPrimeraVez = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridDetalles, GridDetallesView)
            MarcarColumnasEditables()
        End If
        bPrimeraVez = True
        GridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
    End Sub


    ''' <summary>
    ''' Both a tax type and a tax regime are required. Stored lines are recalculated only when
    ''' txtCodigo is not 0, but details and totals are reloaded in either case. For example, with
    ''' txtCodigo = 0, only the reload runs.
    ''' </summary>
    Private Sub CalcularIva()
        If Not slueTipoIva.EditValue Is Nothing And cboRegiIva.Text <> "" Then
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc.Text, chkAlquiler.Checked, "ConPedProveedores",
                              "strNumPedido", "nIdConPedProve", slueTipoIva.EditValue, "Proveedores", "numCdProveedor", "numCoste")
            End If
            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub


    ''' <summary>
    ''' Does nothing in CONSULTAS mode. A user default warehouse of 0 becomes warehouse 1, while a
    ''' default of 3 stays 3. The panel dates are copied from the header start and return dates.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        GridDetalles.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        ' Pending messages are processed so the page switch is drawn before the panel buttons are
        ' swapped.
        Application.DoEvents()
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
    End Sub


    ''' <summary>
    ''' Works on one grid row handle and touches only the database. The grid row itself is removed
    ''' later by the caller through DeleteSelectedRows. The order is: undo served quantities on the
    ''' quote, undo lot components, delete the line, then update availability.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)
        Dim lSql As String
        Dim rTb As DataTable
        Dim Rw As DataRow
        Dim nUsuario As String
        Dim dtFini As Date
        Dim dtFfin As Date
        Dim vNumCdAlmacen As Integer
        Dim vCantidad As Single
        Dim nCoste As Single
        Dim nIdConPedProve As Long
        Dim sNumPresupuesto As String
        Dim sStrCodigo As String
        Dim sDescripcion As String
        Dim nIdConPreProve As Long
        Dim nPorcDto As Single
        Dim nImporte As Single

        ' Lines of an order that has no number yet are stored under the user's temporary number,
        ' so that number is used instead.
        If txtNumeroDoc.Text <> "" Then
            nUsuario = txtNumeroDoc.Text
        Else
            nUsuario = objFunciones.UsuarioNum
        End If

        ' When the line came from a supplier quote line, that quote line's numServidas is reduced
        ' by this line's quantity. For example, served 10 with a line quantity of 4 gives 6.
        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) > 0 Then
            lSql = "UPDATE ConPreProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(GridDetallesView.GetRowCellValue(nRow, "numCantidad"), False) &
                   ") WHERE strReferencia='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) &
                   "' AND nIdConPreProve=" & GridDetallesView.GetRowCellValue(nRow, "nIdConPreProve") &
                   " AND strNumPresupuesto='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) & "'"

            objFunciones.ExecuteSql(lSql)
        End If

        ' For a lot line, each quote line in the lot is matched by the same quote number, by
        ' strLote equal to this line's reference, and by the same nIdLoteCon. Each of those lines
        ' gets its own quantity subtracted from numServidas.
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) Then
            lSql = "SELECT nIdConPreProve, strNumPresupuesto, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon " &
                   "FROM ConPreProveedores WHERE strNumPresupuesto='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))) &
                   "' AND strLote='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) &
                   "' AND nIdLoteCon=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))
            rTb = objFunciones.LlenarDataTable(lSql)
            For Each Rw In rTb.Rows
                lSql = "UPDATE ConPreProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(Rw("numCantidad")), False) &
                        ") WHERE strReferencia='" & TextoSql(objFunciones.QuitarNulo(Rw("strReferencia"))) &
                        "' AND nIdConPreProve=" & objFunciones.QuitarNulo(Rw("nIdConPreProve")) &
                        " AND strNumPresupuesto='" & TextoSql(objFunciones.QuitarNulo(Rw("strNumPresupuesto"))) & "'"
                objFunciones.ExecuteSql(lSql)
            Next
        End If

        ' Values are read from the grid before the DELETE so the availability call below can still
        ' use them. If a date cell holds no date, dtFini or dtFfin keeps the default Date value.
        sStrCodigo = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        sDescripcion = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) = True Then dtFini = GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) = True Then dtFfin = GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        vNumCdAlmacen = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        vCantidad = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        nCoste = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCoste"))
        nIdConPedProve = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))
        sNumPresupuesto = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))
        nIdConPreProve = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConPreProve"))
        nPorcDto = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numDto"))
        nImporte = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' The stored line is deleted by its line id and its reference together.
        lSql = "DELETE FROM ConPedProveedores WHERE nIdConPedProve=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) &
               " AND strReferencia='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "'"
        objFunciones.ExecuteSql(lSql)

        ' The availability record is updated with "ELIMINAR" and quantity 0, except for lines
        ' whose reference is ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            If sStrCodigo <> "." Then
                objDisponibilidad.CrearDisponibilidad("PedidoCompra", nUsuario, sStrCodigo, nIdConPedProve, vNumCdAlmacen,
                                                      dtFini, dtFfin, 0, "ELIMINAR", lstProcesos)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Focus moves to txtReferencia and pending messages are processed before the selection is
    ''' read.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim n As Integer
        Dim nUsuario As String
        Dim MiRespuesta As MsgBoxResult
        Dim VistaGrid As BandedGridView = GridDetallesView

        txtReferencia.Focus()
        Application.DoEvents()
        ' In ALTAS mode lines can always be deleted. In other modes the user setting
        ' NoElimDocNiDetal can forbid it.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                Exit Sub
            End If
        End If
        If VistaGrid.SelectedRowsCount = 0 Then Exit Sub

        ' With one row selected, the question names the focused row's reference and description.
        ' With more rows, a generic question is asked.
        If VistaGrid.SelectedRowsCount = 1 Then
            MiRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia " & objFunciones.QuitarNulo(VistaGrid.GetFocusedRowCellValue("strReferencia")) & " " &
                                            objFunciones.QuitarNulo(VistaGrid.GetFocusedRowCellValue("strDescripcion")) & ".?", False, True, False, "", "")
            If MiRespuesta <> MsgBoxResult.Yes Then Exit Sub
        Else
            MiRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
            If MiRespuesta <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' This first pass checks the whole selection before anything is deleted, so a single line
        ' with numServidas > 0 cancels the entire deletion. Negative handles and lines with
        ' reference "." are exempt, and AndAlso keeps numServidas from being read for them.
        For n = 0 To VistaGrid.SelectedRowsCount - 1
            If VistaGrid.GetSelectedRows()(n) >= 0 AndAlso objFunciones.QuitarNulo(VistaGrid.GetRowCellValue(VistaGrid.GetSelectedRows()(n), "strReferencia")) <> "." AndAlso CDbl(VistaGrid.GetRowCellValue(VistaGrid.GetSelectedRows()(n), "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Albaranadas.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        ' When line moving is active, the lines are renumbered before any deletion.
        If bMoverLineasActivado = True Then RenumerarLineas(True)

        ' This second pass deletes the stored lines. It repeats the served check on each row and
        ' stops at the first served line, but the first pass has already rejected such selections.
        For n = 0 To VistaGrid.SelectedRowsCount - 1
            If VistaGrid.GetSelectedRows()(n) < 0 Then Continue For
            Dim nSelectedRow As Integer = VistaGrid.GetSelectedRows()(n)

            If objFunciones.QuitarNulo(VistaGrid.GetRowCellValue(nSelectedRow, "strReferencia")) = "." Then
                EliminarLinea(nSelectedRow)
            Else
                If CDbl(VistaGrid.GetRowCellValue(nSelectedRow, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Albaranadas.", False, False, False, "", "")
                    Exit Sub
                End If
                EliminarLinea(nSelectedRow)
            End If
        Next

        ' Grid rows are removed only after every stored line is deleted, because removing rows
        ' inside the loop would shift the handles returned by GetSelectedRows.
        VistaGrid.DeleteSelectedRows()
        VistaGrid.UpdateCurrentRow()
        MostrarTotales()
        If bMoverLineasActivado = True Then
            VistaGrid.Columns(OrderFieldName).SortOrder = ColumnSortOrder.Ascending
            VistaGrid.Columns(OrderFieldName).Visible = True
        End If
        Application.DoEvents()
        ' Once no lines remain, the supplier selector is enabled again.
        If VistaGrid.RowCount = 0 Then
            slueNombre.Enabled = True
        End If
        ' The same number choice as in EliminarLinea is used: the document number, or the user's
        ' temporary number while the order has none. Statistics are then recomputed for that
        ' number.
        If txtNumeroDoc.Text = "" Then
            nUsuario = objFunciones.UsuarioNum
        Else
            nUsuario = txtNumeroDoc.Text
        End If
        CalcularPartidasEstadisticas(nUsuario)
    End Sub


End Class
