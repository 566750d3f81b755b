' Removes invoice detail lines from a customer-invoice form, together with their effects on
' delivery-note lines, lot rows and warehouse stock. It also keeps header and line dates in step,
' and handles opening, printing and setting up a new invoice. EliminarLineasSeleccionadas is the
' entry point for removal: it checks permissions and asks for confirmation, then calls
' EliminarLinea for each selected row to write to the database, removes those rows from the grid
' and recomputes totals and statistics. Database work goes through objFunciones with SQL text
' built from grid cell values, and the document identity falls back to objFunciones.UsuarioNum
' while txtNumeroDoc is empty. Many steps branch on CtlBarraMtoGestion1.ModoBarra, which Altas
' sets to "ALTAS" and AbrirDesdeOtroFormulario requires to be "CONSULTAS" or empty.
Imports DevExpress.Data
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones.clsFunciones

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Subrutinas"

    ''' <summary>
    ''' Undoes the database effects of the grid row with handle nRow and deletes its ConFacClientes
    ''' record; the grid row itself stays until EliminarLineasSeleccionadas calls
    ''' DeleteSelectedRows.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)
        Dim dcComandoSql As String
        Dim dTdatos As DataTable
        Dim drTdatos As DataRow
        Dim sNumSerie As String
        Dim bSoloMtoDocumentos As Boolean

        ' bolCompraVenta from the article record picks the branches below: when false, serial
        ' numbers may get EAN records; when true, the quantity goes back into the warehouse.
        bSoloMtoDocumentos = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), 1, 3, "")

        If txtNumeroDoc.Text <> "" Then
            sNumSerie = txtNumeroDoc.Text
        Else
            sNumSerie = objFunciones.UsuarioNum
        End If

        'Si no es un movimiento de almacen se hace retorno de stock
        If bSoloMtoDocumentos = False Then

            If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then 'Crear EAN
                    Dim sNumSeries As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strNumSeries"))
                    ' strNumSeries holds serial numbers joined by "#", and each one goes to
                    ' CrearEan with the line's reference, so "S1#S2" gives two calls.
                    Dim Vec As String() = Split(sNumSeries, "#")
                    For i = 0 To Vec.Count - 1
                        CrearEan(GridDetallesView.GetRowCellValue(nRow, "strReferencia"), Vec(i))
                    Next
                End If
            End If

        End If

        ' Example: a 3-unit line linked to nIdConAlbCliente 12 sends numServidas=numServidas-(3)
        ' for that delivery-note line and reference, so those 3 units no longer count as served.
        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) > 0 Then
            'Si es una linea mediante albarán primero descontamos los servidos
            dcComandoSql = "UPDATE ConAlbClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(GridDetallesView.GetRowCellValue(nRow, "numCantidad"), False) & ") WHERE strReferencia='" & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "' AND nIdConAlbCliente=" & GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")
            objFunciones.ExecuteSql(dcComandoSql)

        End If

        ' For lot lines, every ConAlbClientes row of the same delivery note whose strLote equals
        ' this line's reference and whose nIdLoteCon matches is reduced by its own numCantidad,
        ' not by the invoice line's quantity.
        If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
            dcComandoSql = "SELECT nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad, fecFechaFin, " _
                    & "fecFechaInicio, nIdLoteCon FROM ConAlbClientes WHERE strNumAlbaran='" & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) _
                    & "' AND strLote='" & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")) _
                    & "' AND nIdLoteCon=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))
            dTdatos = objFunciones.LlenarDataTable(dcComandoSql)
            For Each drTdatos In dTdatos.Rows
                dcComandoSql = "UPDATE ConAlbClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(drTdatos("numCantidad"), False) & ") WHERE strReferencia='" & objFunciones.QuitarNulo(drTdatos("strReferencia")) & "' AND nIdConAlbCliente=" & objFunciones.QuitarNulo(drTdatos("nIdConAlbCliente")) & " AND strNumAlbaran='" & objFunciones.QuitarNulo(drTdatos("strNumAlbaran")) & "'"
                objFunciones.ExecuteSql(dcComandoSql)
            Next
        End If

        'Independientemente si es mto. de almacén o un albarán, hay que hacer retorno de existencias en Almacén, si es el caso. (Si no se puede substraer es porque no había)
        If bSoloMtoDocumentos = True Then
            If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) = 0 Then 'si tiene url no se mueven existencias de almacén porque es parte de moviemiento de almacén anterior

                ' The stock return is an "ENTRADA" movement of numCantidad into warehouse
                ' numCdAlmacen; lines with a nonzero nIdConAlbCliente are excluded by the check
                ' above.
                objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")))), 0)

            End If

        End If


        Dim sReferencia As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        Dim sDescrLar As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        Dim dFechaInicio As Date
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then
            dFechaInicio = GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        End If
        Dim dFechaFin As Date
        If IsDate(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then
            dFechaFin = GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        End If
        Dim iCdAlmacen As Integer = CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))
        Dim nCantidad As Single = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")))
        Dim sTipoIVA As Single = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numPrecio")))
        Dim nNumFactu As Long = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente"))
        Dim sNumAlba As String = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))
        Dim nIdConAlb As Long = objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"))
        Dim numDto As Single = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numDto")))
        Dim nImporte As Single = CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numImporte")))

        'Al tener Bloqueado el Codigo como Clave Prmaria lo Cambio por el Campo Exclusici

        dcComandoSql = "DELETE FROM ConFacClientes WHERE nIdConFacCliente=" & CInt(GridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente")) & " AND strReferencia='" & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'"
        ' The DELETE matches both nIdConFacCliente and strReferencia, so only records of this line
        ' with this reference are removed.
        objFunciones.ExecuteSql(dcComandoSql)

        ' chkModificado is ticked only outside ALTAS mode; removing a line during an add does not
        ' set it.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            chkModificado.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Entry point for deleting the selected grid rows: it checks rights, asks for confirmation,
    ''' writes each deletion through EliminarLinea, then updates the grid, the totals and the
    ''' statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim tRespuesta As MsgBoxResult
        Dim i As Integer
        Dim nRow As Integer
        Dim sNumSerie As String
        Dim GridView As BandedGridView

        GridView = GridDetallesView

        'Traemos el Foco al Grid Para que se Graben los Datos de la última Línea
        txtReferencia.Focus()
        ' DoEvents lets the focus change be processed before the selection is read.
        Application.DoEvents()

        ' The user's NoElimDocNiDetal restriction is checked only outside ALTAS mode.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If GridView.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        If GridView.SelectedRowsCount = 1 Then
            ' With one row selected, the prompt shows the focused row's reference and description.
            tRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia " & objFunciones.QuitarNulo(GridView.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(GridView.GetFocusedRowCellValue("strDescripcion")) & ".?", False, True, False, "", "")
            If tRespuesta <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        Else
            tRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
            If tRespuesta <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        'Si tenemos activado el movimiento de lineas primero hay que renumerar
        If bMoverLineasActivado Then
            ' Renumbering runs before any row is removed when line moving is on.
            RenumerarLineas(True)
        End If

        'Comprobar si queda la línea en blanco al eliminarla si es la única que hay, que se borre (salvo que sea Factura de Venta)
        For i = 0 To GridView.SelectedRowsCount - 1
            ' GetSelectedRows returns row handles; a negative handle is a group row with no detail
            ' data, so it is skipped.
            nRow = GridView.GetSelectedRows(i)
            If nRow < 0 Then Continue For
            ' Rows whose reference is "." bypass the numServidas check and are always passed to
            ' EliminarLinea.
            If objFunciones.QuitarNulo(GridView.GetRowCellValue(nRow, "strReferencia")) = "." Then
                EliminarLinea(nRow)
            Else
                ' A row with numServidas above zero stops the deletion. If it is the first
                ' selected row, the sub exits with nothing deleted; otherwise DeseleccionarDesde
                ' is called with index i and the loop ends, so later rows never reach
                ' EliminarLinea.
                If CInt(GridView.GetRowCellValue(nRow, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Facturadas.", False, False, False, "", "")
                    If i = 0 Then Exit Sub
                    DeseleccionarDesde(GridDetallesView, i)
                    Exit For
                Else
                    EliminarLinea(nRow)
                End If
            End If
        Next

        'Una vez que se borran las Filas con un SELECT a la Base de Datos que se seleccionen los que hay

        GridView.DeleteSelectedRows()
        ' UpdateCurrentRow is called before MostrarTotales so that the totals are computed from
        ' the rows that remain.
        GridView.UpdateCurrentRow()
        MostrarTotales()

        If bMoverLineasActivado Then
            'Hace un RefreshData y lo reordena por el campo de ordenación
            With GridView.Columns(OrderFieldName)
                .SortOrder = ColumnSortOrder.Ascending 'Dispara una consulta SQL
                .Visible = True
            End With
        End If

        Application.DoEvents()

        'Si no hay renglones hay que Activar el Cliente
        If GridView.RowCount = 0 Then
            ' Once no lines are left, the customer lookup is enabled again so the customer can be
            ' changed.
            slueNombre.Enabled = True
        End If

        If txtNumeroDoc.Text = "" Then
            sNumSerie = objFunciones.UsuarioNum
        Else
            sNumSerie = txtNumeroDoc.Text
        End If

        ' Statistics are recalculated for the invoice number, or for the user number while the
        ' invoice has no number yet.
        CalcularPartidasEstadisticas(sNumSerie)

    End Sub

    ''' <summary>
    ''' Keeps the header start and return dates consistent and, when bCambioFechas is true, offers
    ''' to copy them to every detail line.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        Dim tRespuesta As MsgBoxResult
        Dim sNumSerie As String

        ' In CONSULTAS mode no date is touched.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

            ' Example: start day 10 and return day 8 sets the return to day 10 and exits at once,
            ' so the line update, the rental day count and the copy to dtInicio/dtFin are all
            ' skipped on that pass.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If

        End If

        'si las cambia preguntamos si quiere cambiar todas las líneas
        If bCambioFechas = True Then
            'si hay detalles 
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If GridDetallesView.RowCount > 0 Then

                    If txtNumeroDoc.Text <> "" Then
                        sNumSerie = txtNumeroDoc.Text
                    Else
                        sNumSerie = objFunciones.UsuarioNum
                    End If

                    tRespuesta = objMsgBoxVoz.Show("¿Desea Actualizar las nuevas Fechas de Inicio y Devolución en Todas las Líneas?", False, True, False, "", "")
                    If tRespuesta = MsgBoxResult.Yes Then
                        For i = 0 To GridDetallesView.RowCount - 1
                            ' Lines with reference "." are ignored; any other line with a nonzero
                            ' nIdConAlbCliente cancels the whole update and restores the earlier
                            ' dates before anything is written.
                            If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")) <> "." Then
                                If Not (objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "nIdConAlbCliente")) = 0) Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que vengan de un Albarán", False, False, False, "", "")
                                    ' Without an invoice number, the dates are read back from
                                    ' ConFacClientes under the user number; otherwise they come
                                    ' from fecFechaSolicitud and fecFechaEntrega in FacClientes.
                                    If txtNumeroDoc.Text = "" Then
                                        dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("ConFacClientes", "fecFechaInicio", "strNumFactura", sNumSerie, 1, 2, ""))
                                        dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("ConFacClientes", "fecFechaFin", "strNumFactura", sNumSerie, 1, 2, ""))
                                        Exit Sub
                                    End If
                                    Dim dFecha As Date = objFunciones.Vinculo("FacClientes", "fecFechaSolicitud", "strNumFactura", txtNumeroDoc.Text, 1, 2, "")
                                    dtFechaInicio.EditValue = dFecha
                                    dFecha = objFunciones.Vinculo("FacClientes", "fecFechaEntrega", "strNumFactura", txtNumeroDoc.Text, 1, 2, "")
                                    dtFechaDevol.EditValue = dFecha
                                    Exit Sub
                                End If

                            End If
                        Next
                        ' Reached only when no delivery-note line was found: all ConFacClientes
                        ' rows of this invoice get the new dates as dd/MM/yyyy text, and
                        ' MostrarDetalles then reloads the grid.
                        objFunciones.ExecuteSql("UPDATE ConFacClientes SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumFactura='" & sNumSerie & "'")
                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        ' Rental days count both ends: day 1 to day 3 gives DateDiff 2 plus 1, so 3 days. This is
        ' skipped in ALTAS mode.
        If chkAlquiler.Checked = True And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1

        ' dtInicio and dtFin mirror the header dates whenever the sub gets this far.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

    End Sub

    ''' <summary>
    ''' Opens the invoice with code strCodigo in this form as an MDI child when called from another
    ''' form.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(strCodigo As String)

        ' ModoBarra is a String, so comparing it with Nothing is the same as comparing it with "".
        ' Loading is refused in any mode other than CONSULTAS or empty, so an add or edit in
        ' progress is not replaced.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" And CtlBarraMtoGestion1.ModoBarra <> Nothing Then
            objMsgBoxVoz.Show("No se Puede Cargar La Factura en este Momento", False, False, False, "", "")
            Me.Focus()
        Else

            Me.MdiParent = frmPrincipal
            Me.Show()
            ' The code is stored in sItemBuscarKeyDown before CargarDocumento runs.
            sItemBuscarKeyDown = strCodigo
            CargarDocumento()
            Me.Focus()
        End If
    End Sub


#End Region

#Region "Funciones"

    ''' <summary>
    ''' Opens the report list registered as "Factura de Ventas".
    ''' </summary>
    Private Sub Informes()
        objInformes.MuestraInformes("Factura de Ventas")
    End Sub

    ''' <summary>
    ''' Previews the current invoice; nothing happens until the invoice has a number.
    ''' </summary>
    Private Sub Imprimir()
        Dim sFormato As String

        If txtNumeroDoc.Text = "" Then Exit Sub

        If chkUtilPREesp.Checked = True Then
            objMsgBoxVoz.Show("esta Factura Utiliza Precios Especiales" & vbCrLf & "Seleccione el Informe adecuado", False, False, False, "", "")
        End If

        'Si tenemos activado el movimiento de lineas primero hay que renumerar
        If bMoverLineasActivado Then
            ' Line numbers are rebuilt before printing when line moving is on.
            RenumerarLineas(True)
        End If

        ' With an event selected, its strFormatoFactu chooses the report format; otherwise
        ' sFormato stays Nothing.
        If slueEvento.Text <> "" Then
            sFormato = objFunciones.Vinculo("Eventos", "strFormatoFactu", "nCdEvento", slueEvento.EditValue, 0, 1, "")
        End If

        objInformes.VistaPrevia("FacClientes", txtNumeroDoc.Text, txtCodigo.EditValue, "strNumFactura", chkAlquiler.Checked, sFormato, False)

    End Sub

    ''' <summary>
    ''' Resets the form for a new invoice in ALTAS mode; passing bNoDesplegar as True keeps the
    ''' customer popup closed at the end.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)

        objFunciones.BorrarPantalla(Me)

        Me.NavigationFrameDetalle.SelectedPageIndex = 0

        slueSerie.Text = "A"

        AsignarValoresDefecto()

        cmdActuContrato.Visible = False
        dtFecha.EditValue = Now

        CtlBarraMtoGestion1.aceVinculos.Visible = False

        ComprobarControlesObligados(False)

        ' Validate runs just after ComprobarControlesObligados(False), on the freshly cleared
        ' form.
        DxValidationProvider1.Validate()

        slueNombre.Focus()

        CargarDatosVinculados()

        EditarColumnas(True)

        NavigationAltasRef.SelectedPageIndex = 1

        Application.DoEvents()

        ' The buttons are first set as for "CANCELAR", then the bar is put into ALTAS mode and the
        ' buttons are set again for "ALTAS".
        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True
        VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()
        nbAltaCliPro.Visible = True

        Me.NavigationFrameDetalle.SelectedPageIndex = 0

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            CtlBarraMtoGestion1.BotonCrearDocDeDoc = True
        End If

        ' The last used number comes from Contadores: the column named after the series, such as
        ' "A", in the row whose NomTabla is "FACTURAVENTAS" followed by the year in txtAño.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), 1, 0, ""))

        MostrarDetalles()

        CtlBarraMtoGestion1.aceDetalles.Visible = True
        CtlBarraMtoGestion1.aceUtilidades.Visible = True

        ControlInfoModo()

        'En un alta las fechas se pintan con fecha del servidor y no se activa el Proceso de control de fechas

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            NavigationAltasRef.SelectedPageIndex = 1
            tnpAñadir.Visible = True
        End If

        ' The group, subgroup and group-image columns are made visible while adding lines.
        GridDetallesView.Columns("GrupoRef").Visible = True
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

        Application.DoEvents()

        BloquearControlesCONSULTA(True)
        ' Controls are set with BloquearControlesCONSULTA(True) before the customer popup opens.
        If Not bNoDesplegar Then slueNombre.ShowPopup()
    End Sub


#End Region
End Class
