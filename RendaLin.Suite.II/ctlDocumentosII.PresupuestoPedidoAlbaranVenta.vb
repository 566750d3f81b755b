Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Loads the customer quotes grid from PreClientes, and when the details toggle is on, adds
    ''' each quote's lines plus its linked documents as nested levels.
    ''' </summary>
    Public Sub PresupuestoV()
        Dim ssSoloPendientes As String
        Dim dsDatos As DataSet = New DataSet
        Dim struDatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid 'UDT donde se setea la descripciòn de las columnas y la visibilidad

        ssTipoComprasVentas = "Ventas"
        'USADA PARA FILTRAR SI APARECEN O NO LOS ENVIADOS
        sTipoDoc = "Presupuestos"
        'CADENA VARIABLE QUE CONTIENE LA SENTENCIA SQL PRINCIPAL Y DEL GRID
        Dim ssSQL As String = "SELECT DISTINCT PreClientes.strInfo, PreClientes.numIdDomEnvio, " _
                                              & "PreClientes.bolArchivado, PreClientes.bolSelAgrupar, " _
                                              & "PreClientes.strSuDocumento, PreClientes.strNumPresupuesto, " _
                                              & "PreClientes.strSerie, PreClientes.bolEnviado, PreClientes.strNomSolicita, " _
                                              & "PreClientes.numCdCliente, PreClientes.fecFecha, PreClientes.fecFechaSolicitud, " _
                                              & "PreClientes.fecFechaEntrega, PreClientes.numImpBruto, PreClientes.numDtoTotal, " _
                                              & "PreClientes.numPorDtoPP, PreClientes.numDescuentoPP, PreClientes.numBIesp, " _
                                              & "PreClientes.numTotalImporte, PreClientes.numTotalIva, PreClientes.numTotalRE, " _
                                              & "PreClientes.numTotalPresupuesto, PreClientes.strNomCliente, PreClientes.numPortes, " _
                                              & "PreClientes.numCdFormaPago, PreClientes.numCdRepresentante, PreClientes.strObserva, " _
                                              & "PreClientes.strEstado, PreClientes.memNotas, " _
                                              & "PreClientes.Hora, PreClientes.bolAlquiler, " _
                                              & "PreClientes.strGrupoMat, PreClientes.numOrdenAvisosAlq, PreClientes.strIdOperario, " _
                                              & "SUBSTRING(PreClientes.strNumPresupuesto, 2, 4) AS nAño " _
                                              & "FROM PreClientes INNER JOIN ConPreClientes " _
                                              & "ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto"

        ' sFiltro comes from outside and is pasted in as-is, so when it is not empty it must
        ' already start with its own WHERE; the archived condition is then joined with AND.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE PreClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " AND PreClientes.bolArchivado = " & bArchivado

        End If

        ' The pending toggle keeps its state in its back colour: LimeGreen means on. When off,
        ' ssSoloPendientes stays Nothing, which concatenates as an empty string.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then

            If sFiltro = "" And sFiltroArchivado = "" Then
                ' A line is pending while numCantidad <> numServidas, so a quote shows if any one
                ' of its lines is not fully served.
                ssSoloPendientes = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                ssSoloPendientes = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
        End If
        Dim ssOrderBy As String = ""

        Dim ssWhere As String
        ' The setting has no Case Else; any other value leaves ssOrderBy empty and rows come back
        ' in whatever order the database returns. The document number descending breaks ties
        ' between equal dates.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                ssOrderBy = " ORDER BY PreClientes.fecFecha DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                ssOrderBy = " ORDER BY PreClientes.fecFechaSolicitud DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                ssOrderBy = " ORDER BY PreClientes.fecFechaEntrega DESC, PreClientes.strNumPresupuesto DESC "
            Case "Número Documento"
                ssOrderBy = " ORDER BY PreClientes.strNumPresupuesto DESC "
        End Select
        ssWhere = ""
        ' sFiltroArchivado has always been filled by this point, so the operator condition is
        ' appended with AND after it.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltroArchivado = "" Then
                ' Single quotes in the user name are doubled so the name cannot close the SQL
                ' literal.
                ssWhere = " WHERE PreClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                ssWhere = " AND PreClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ' Order matters: sFiltro, then pending, then archived, then operator, then ORDER BY. When
        ' sFiltro is empty the pending AND lands right after the ON clause, so it becomes part of
        ' the inner join condition, which keeps the same rows.
        ssSQL = ssSQL & sFiltro & ssSoloPendientes & sFiltroArchivado & ssWhere & ssOrderBy
        ' This is a field, so it is cleared after use to force the next load to rebuild it from
        ' bArchivado.
        sFiltroArchivado = ""

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PreClientes", ssSQL)
        ' This second DataTable from the same query becomes the parent table in dsDatos and the
        ' final DataSource.
        Dim dtNumeroVisible As DataTable = objDesignerGridBand.LlenarTablaGrid("PreClientes", ssSQL)

        'Añadimos la tabla con numero de seria y número de documento
        dsDatos.Tables.Add(dtNumeroVisible)
        'Llenamos los Slues de los grids del formulario
        ssSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        ssSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' SI SE MUESTRAN LOS DETALLES(cmdIncluirVinculos=Button Detalles) HAY QUE HACER UN MODELO DE COLUMNAS PARA LAS DOS TABLAS(MUESTRA LAS COLUMNAS A VER)
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            'Obtenemos el modelo con las columnas a visualizar
            struDatosGridView = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numPrecio")
            'Creamos el campo bandas (bandas donde van las colmunas creadas) y añadimos el dibujo de las columnas(struDatosGridView.sDatosGridView contiene las columnas a MOSTRAR, el primer campo del select que se pondra arriba es el numero de serie)
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", struDatosGridView.sDatosGridView, "Articulos del Presupuesto", "ConPreClientes")

            ' RIGHT OUTER JOIN keeps every header, so a quote without lines gives a row with a
            ' null ConPreClientes.strNumPresupuesto that matches no parent.
            ' sFiltroArchivadoDetalles is pasted in raw and must start with WHERE when set.
            ssSQL = "SELECT PreClientes.strNomCliente, ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numDto, " _
                    & "ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numImporte, ConPreClientes.numPrecio, ConPreClientes.nIdConPreCliente, PreClientes.fecFecha, PreClientes.numCdCliente," _
                    & " ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, " _
                    & "ConPreClientes.strGrupoRef, ConPreClientes.strSubGrupoRef " _
                    & "FROM ConPreClientes RIGHT OUTER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto " & sFiltroArchivadoDetalles

            'AUMENTO EL ALTO DE LA TABLA DETALLE    DetailHeight=altura en pixeles
            BandedGridView2.DetailHeight = 500
            'TABLA HIJO(LOS DETALLES)
            Dim dtDetalles As DataTable
            dtDetalles = objDesignerGridBand.LlenarTablaGrid("ConPreClientes", ssSQL)
            'Llenamos los Slues del grid del formulario
            ssSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            ' The footer sums numImporte per detail block; "{0:c2}" shows it as currency with two
            ' decimals in the current culture.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                    {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsDatos.Tables.Add(dtDetalles)
            ' Passing False creates no constraints, so duplicate document numbers in the parent
            ' table or detail rows with a null or unmatched key do not throw.
            dsDatos.Relations.Add("Level2",
                                  dsDatos.Tables(dtNumeroVisible.TableName).Columns("strNumPresupuesto"),
                                  dsDatos.Tables(dtDetalles.TableName).Columns("strNumPresupuesto"), False)

            ' FUNCION PARA VINCULAR LOS DIFERENTES DOCUMENTOS LOS UNOS CON LOS OTROS
            CargarConfiVinculosClientes()

            ' Each nested view is always paired with its own level name (view 3 with "Level3", 4
            ' with "Level4", 5 with "Level5"); the other loaders keep the same pairing.
            PresupuestosVinculados(dtDetalles, dsDatos, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
            ' FIN FUCION PARA VINCULAR LOS DIFERENTES DOCUMENTOS LOS UNOS CON LOS OTROS

        End If

        GridControl.DataSource = dtNumeroVisible
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        ' RowCount is read after rebinding; with no rows the grid and the search box are hidden
        ' together.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        'Habilitamos o deshabilitamos los botones del formulario
        ControlBotones(1)

        ' The detail filter is used for one load only and cleared so the next load does not
        ' inherit it.
        sFiltroArchivadoDetalles = ""
    End Sub

    ''' <summary>
    ''' Same flow as PresupuestoV for orders, over PedClientes and ConPedClientes.
    ''' </summary>
    Public Sub PedidoV()
        Dim ssSoloPendientes As String
        Dim dsDatos As DataSet = New DataSet
        Dim struDatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid 'UDT donde se setea la descripciòn de las columnas y la visibilidad

        'CADENA VARIABLE QUE CONTIENE LA SENTENCIA SQL PRINCIPAL Y DEL GRID
        Dim ssSQL As String = "SELECT DISTINCT PedClientes.strInfo, PedClientes.numIdDomEnvio, " _
                                              & "PedClientes.bolArchivado, " _
                                              & "PedClientes.strSuDocumento, PedClientes.strNumPedido, " _
                                              & "PedClientes.strSerie, PedClientes.bolEnviado, PedClientes.strNomSolicita, " _
                                              & "PedClientes.numCdCliente, PedClientes.fecFecha, PedClientes.fecFechaSolicitud, " _
                                              & "PedClientes.fecFechaEntrega, PedClientes.numImpBruto, PedClientes.numDtoTotal, " _
                                              & "PedClientes.numPorDtoPP, PedClientes.numDescuentoPP, PedClientes.numBIesp, " _
                                              & "PedClientes.numTotalImporte, PedClientes.numTotalIva, PedClientes.numTotalRE, " _
                                              & "PedClientes.numTotalPedido, PedClientes.strNomCliente, PedClientes.numPortes, " _
                                              & "PedClientes.numCdFormaPago, PedClientes.numCdRepresentante, PedClientes.strObserva, " _
                                              & "PedClientes.memNotas, PedClientes.Hora, PedClientes.bolAlquiler, " _
                                              & "PedClientes.strGrupoMat, PedClientes.numOrdenAvisosAlq, PedClientes.strIdOperario, " _
                                              & "SUBSTRING(PedClientes.strNumPedido, 2, 4) AS nAño " _
                                              & "FROM PedClientes INNER JOIN ConPedClientes " _
                                              & "ON PedClientes.strNumPedido = ConPedClientes.strNumPedido"
        ' As in PresupuestoV, a non-empty sFiltro must bring its own WHERE.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE PedClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " AND PedClientes.bolArchivado = " & bArchivado

        End If

        ' LimeGreen back colour means the pending toggle is on; a pending order has at least one
        ' line with numCantidad <> numServidas.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                ssSoloPendientes = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                ssSoloPendientes = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If
        End If
        Dim ssOrderBy As String = ""

        Dim ssWhere As String
        ' No Case Else: an unknown setting means no ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                ssOrderBy = " ORDER BY PedClientes.fecFecha DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Inicio"
                ssOrderBy = " ORDER BY PedClientes.fecFechaSolicitud DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Devolución"
                ssOrderBy = " ORDER BY PedClientes.fecFechaEntrega DESC, PedClientes.strNumPedido DESC "
            Case "Número Documento"
                ssOrderBy = " ORDER BY PedClientes.strNumPedido DESC "
        End Select
        ssWhere = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltroArchivado = "" Then
                ' Single quotes in the user name are doubled so it stays inside the literal.
                ssWhere = " WHERE PedClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                ssWhere = " AND PedClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ' Same concatenation order as for quotes; sFiltroArchivado is always set here, so the
        ' operator clause always uses AND.
        ssSQL = ssSQL & sFiltro & ssSoloPendientes & sFiltroArchivado & ssWhere & ssOrderBy
        ' Field is cleared so the next call rebuilds it.
        sFiltroArchivado = ""

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PedClientes", ssSQL)
        Dim dtNumeroVisible As DataTable = objDesignerGridBand.LlenarTablaGrid("PedClientes", ssSQL)
        'Añadimos la tabla con numero de seria y número de documento
        dsDatos.Tables.Add(dtNumeroVisible)
        'Llenamos los Slues de los grids del formulario
        ssSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        ssSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' SI SE MUESTRAN LOS DETALLES(cmdIncluirVinculos=Button Detalles) HAY QUE HACER UN MODELO DE COLUMNAS PARA LAS DOS TABLAS(MUESTRA LAS COLUMNAS A VER)
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            'Obtenemos el modelo con las columnas a visualizar
            struDatosGridView = MovimientosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numPrecio")
            'Creamos el campo bandas (bandas donde van las colmunas creadas) y añadimos el dibujo de las columnas(struDatosGridView.sDatosGridView contiene las columnas a MOSTRAR, el primer campo del select que se pondra arriba es el numero de serie)
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", struDatosGridView.sDatosGridView, "Articulos del Pedido", "ConPedClientes")

            ' RIGHT OUTER JOIN keeps orders without lines as null-keyed detail rows. strNumPedido
            ' must be in this list because the Level2 relation is built on it.
            ssSQL = "SELECT PedClientes.strNomCliente, ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numDto, " _
                    & "ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.numImporte, ConPedClientes.numPrecio, " _
                    & "ConPedClientes.nIdConPedCliente, ConPedClientes.nIdConPreCliente, PedClientes.fecFecha, PedClientes.numCdCliente, " _
                    & "ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, " _
                    & "ConPedClientes.strGrupoRef, ConPedClientes.strSubGrupoRef " _
                    & "FROM ConPedClientes RIGHT OUTER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " & sFiltroArchivadoDetalles

            'AUMENTO EL ALTO DE LA TABLA DETALLE    DetailHeight=altura en pixeles
            BandedGridView2.DetailHeight = 500
            'TABLA HIJO(LOS DETALLES)
            Dim dtDetalles As DataTable
            dtDetalles = objDesignerGridBand.LlenarTablaGrid("ConPedClientes", ssSQL)

            'Llenamos los Slues del grid del formulario
            ssSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                    {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsDatos.Tables.Add(dtDetalles)
            ' False means no constraints, so null or orphan keys from the outer join do not throw.
            dsDatos.Relations.Add("Level2",
                                  dsDatos.Tables(dtNumeroVisible.TableName).Columns("strNumPedido"),
                                  dsDatos.Tables(dtDetalles.TableName).Columns("strNumPedido"), False)
            ' FUNCION PARA VINCULAR LOS DIFERENTES DOCUMENTOS LOS UNOS CON LOS OTROS
            CargarConfiVinculosClientes()

            ' Orders use views 6, 3 and 4, each still paired with its matching "LevelN" name.
            PedidosVinculados(dtDetalles, dsDatos, BandedGridView6, "Level6", BandedGridView3, "Level3", BandedGridView4, "Level4")
            ' FIN FUCION PARA VINCULAR LOS DIFERENTES DOCUMENTOS LOS UNOS CON LOS OTROS

        End If


        GridControl.DataSource = dtNumeroVisible
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        'Habilitamos o deshabilitamos los botones del formulario
        ControlBotones(2)
        ' One-shot detail filter, cleared after use.
        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Same flow as PresupuestoV for delivery notes, over AlbClientes and ConAlbClientes.
    ''' </summary>
    Public Sub AlbaranV()
        Dim ssSoloPendientes As String
        Dim dsDatos As DataSet = New DataSet
        Dim struDatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid 'UDT donde se setea la descripciòn de las columnas y la visibilidad

        'CADENA VARIABLE QUE CONTIENE LA SENTENCIA SQL PRINCIPAL Y DEL GRID
        Dim ssSQL As String = "SELECT DISTINCT AlbClientes.strInfo, AlbClientes.numIdDomEnvio, " _
                                              & "AlbClientes.bolArchivado, AlbClientes.bolSelAgrupar, " _
                                              & "AlbClientes.strSuDocumento, AlbClientes.strNumAlbaran, " _
                                              & "AlbClientes.strSerie, AlbClientes.bolEnviado, AlbClientes.strNomSolicita, " _
                                              & "AlbClientes.numCdCliente, AlbClientes.fecFecha, AlbClientes.fecFechaSolicitud, " _
                                              & "AlbClientes.fecFechaEntrega, AlbClientes.numImpBruto, AlbClientes.numDtoTotal, " _
                                              & "AlbClientes.numPorDtoPP, AlbClientes.numDescuentoPP, AlbClientes.numBIesp, AlbClientes.numTotalImporte, " _
                                              & "AlbClientes.numTotalIva, AlbClientes.numTotalRE, AlbClientes.numTotalAlbaran, " _
                                              & "AlbClientes.strNomCliente, AlbClientes.numPortes, AlbClientes.numCdFormaPago, " _
                                              & "AlbClientes.numCdRepresentante, AlbClientes.strObserva, AlbClientes.memNotas, " _
                                              & "AlbClientes.Hora, AlbClientes.bolAlquiler, AlbClientes.strGrupoMat, " _
                                              & "AlbClientes.numOrdenAvisosAlq, AlbClientes.strIdOperario, SUBSTRING(AlbClientes.strNumAlbaran, 2, 4) AS nAño " _
                                              & "FROM AlbClientes INNER JOIN ConAlbClientes " _
                                              & "ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran"

        ' A non-empty sFiltro must already contain its WHERE; the archived condition follows with
        ' AND.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE AlbClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " AND AlbClientes.bolArchivado = " & bArchivado

        End If

        ' LimeGreen means the pending toggle is on; a line counts as pending while numCantidad <>
        ' numServidas.
        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                ssSoloPendientes = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                ssSoloPendientes = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If

        End If
        Dim ssOrderBy As String = ""

        Dim ssWhere As String
        ' No Case Else: an unmatched setting leaves the rows unsorted by the query.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                ssOrderBy = " ORDER BY AlbClientes.fecFecha DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Inicio"
                ssOrderBy = " ORDER BY AlbClientes.fecFechaSolicitud DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Devolución"
                ssOrderBy = " ORDER BY AlbClientes.fecFechaEntrega DESC, AlbClientes.strNumAlbaran DESC "
            Case "Número Documento"
                ssOrderBy = " ORDER BY AlbClientes.strNumAlbaran DESC "
        End Select
        ssWhere = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            If sFiltroArchivado = "" Then
                ' Quotes in the user name are doubled before being embedded in the literal.
                ssWhere = " WHERE AlbClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                ssWhere = " AND AlbClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ssSQL = ssSQL & sFiltro & ssSoloPendientes & sFiltroArchivado & ssWhere & ssOrderBy
        ' Cleared so the archived filter is rebuilt on the next call.
        sFiltroArchivado = ""

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("AlbClientes", ssSQL)
        Dim dtNumeroVisible As DataTable = objDesignerGridBand.LlenarTablaGrid("AlbClientes", ssSQL)
        'Añadimos la tabla con numero de seria y número de documento
        dsDatos.Tables.Add(dtNumeroVisible)
        'Llenamos los Slues de los grids del formulario
        ssSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        ssSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' SI SE MUESTRAN LOS DETALLES(cmdIncluirVinculos=Button Detalles) HAY QUE HACER UN MODELO DE COLUMNAS PARA LAS DOS TABLAS(MUESTRA LAS COLUMNAS A VER)
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            'Obtenemos el modelo con las columnas a visualizar
            struDatosGridView = MovimientosGrid("Albaran", "strNumAlbaran", "numCdCliente", "strNomCliente", "numPrecio")
            'Creamos el campo bandas (bandas donde van las colmunas creadas) y añadimos el dibujo de las columnas(struDatosGridView.sDatosGridView contiene las columnas a MOSTRAR, el primer campo del select que se pondra arriba es el numero de serie)
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", struDatosGridView.sDatosGridView, "Articulos del Albarán", "ConAlbClientes")

            ' strNumAlbaran must stay in this list since the Level2 relation joins on it; the
            ' outer join keeps delivery notes without lines as null-keyed rows.
            ssSQL = "SELECT AlbClientes.strNomCliente, ConAlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numDto, " _
                    & "ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numImporte, ConAlbClientes.numPrecio, ConAlbClientes.nIdConPedCliente, AlbClientes.fecFecha, AlbClientes.numCdCliente," _
                    & " ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente, ConAlbClientes.fecFechaInicio, ConAlbClientes.fecFechaFin, " _
                    & "ConAlbClientes.strGrupoRef, ConAlbClientes.strSubGrupoRef, ConAlbClientes.nIdConAlbCliente " _
                    & "FROM ConAlbClientes RIGHT OUTER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " & sFiltroArchivadoDetalles
            'AUMENTO EL ALTO DE LA TABLA DETALLE    DetailHeight=altura en pixeles
            BandedGridView2.DetailHeight = 500
            'TABLA HIJO(LOS DETALLES)
            Dim dtDetalles As DataTable
            dtDetalles = objDesignerGridBand.LlenarTablaGrid("ConAlbClientes", ssSQL)
            'Llenamos los Slues del grid del formulario
            ssSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(ssSQL, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                    {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsDatos.Tables.Add(dtDetalles)
            ' Without constraints, null or unmatched strNumAlbaran values in the detail table do
            ' not throw.
            dsDatos.Relations.Add("Level2",
                                  dsDatos.Tables(dtNumeroVisible.TableName).Columns("strNumAlbaran"),
                                  dsDatos.Tables(dtDetalles.TableName).Columns("strNumAlbaran"), False)
            ' FUNCION PARA VINCULAR LOS DIFERENTES DOCUMENTOS LOS UNOS CON LOS OTROS
            CargarConfiVinculosClientes()

            ' Delivery notes use views 3, 4 and 6, keeping the view-to-"LevelN" pairing used by
            ' the other loaders.
            AlbaranesVinculados(dtDetalles, dsDatos, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView6, "Level6")
            ' FIN FUNCION PARA VINCULAR LOS DIFERENTES DOCUMENTOS LOS UNOS CON LOS OTROS

        End If

        GridControl.DataSource = dtNumeroVisible
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        'Habilitamos o deshabilitamos los botones del formulario
        ControlBotones(3)

        ' One-shot detail filter, cleared after use.
        sFiltroArchivadoDetalles = ""
    End Sub

End Class
