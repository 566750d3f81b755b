' Partial form code for the rental comparison view. It loads non-generic articles into a master
' grid, links them by reference to per-year monthly analysis rows in a banded detail view, and
' adds a sparkline of the twelve months. Clicking a month or total cell builds a query for the
' underlying documents and opens the matching detail tab. The two analyse buttons set the shared
' fields sTablaCon and sInfoDoc before each AnalizarAlquileres call, then rebuild the grids with
' CargarRejilla. bPrimera makes the extra chart column, group summary and check-mark selection get
' added only on the first load, and nrow carries the focused article across the reload.
Imports Funciones
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Sparkline
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraLayout

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    '   Variables Generales


    Private Sub BandedGridViewComparativa_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles BandedGridViewComparativa.RowCellClick
        ' The sender is the detail banded view that raised the click, so the row's values are read
        ' from it rather than from the master view.
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        Dim dsSql As String
        Dim CampoDoc As String
        Dim CampoNum As String
        Dim sqlColsLin As String

        ' The clicked column decides the month filter. For example, "colnumMes7" gives Mes = 7 and
        ' adds " AND Analisis_Alquiler_Docs.numMes=7". Either total column adds no month filter,
        ' so all months of the year are listed. Any other column leaves without opening details.
        Select Case e.Column.Name
            Case "colnumMes1", "colnumMes2", "colnumMes3", "colnumMes4", "colnumMes5", "colnumMes6", "colnumMes7", "colnumMes8", "colnumMes9", "colnumMes10", "colnumMes11", "colnumMes12"
                Dim Mes As Integer = CInt(Replace(e.Column.Name, "colnumMes", ""))
                sqlColsLin = " AND Analisis_Alquiler_Docs.numMes=" & Mes
            Case "colnumTotal", "colnumImporteAnual"
                sqlColsLin = ""
            Case Else
                Exit Sub
        End Select

        ' The row's document type picks the header table to join and its number column. For
        ' example, "Pedidos" joins PedClientes on strNumPedido.
        Select Case view.GetRowCellValue(e.RowHandle, "sTipoDoc")
            Case "Presupuestados"
                CampoDoc = "PreClientes"
                CampoNum = "strNumPresupuesto"
            Case "Pedidos"
                CampoDoc = "PedClientes"
                CampoNum = "strNumPedido"
            Case "Alquilados"
                CampoDoc = "AlbClientes"
                CampoNum = "strNumAlbaran"
            Case "Facturados"
                CampoDoc = "FacClientes"
                CampoNum = "strNumFactura"
        End Select

        ' The LEFT OUTER JOIN keeps analysis lines even when no matching header exists, and the
        ' header columns then come back empty. Rows are filtered by the clicked row's year,
        ' warehouse, type and reference, plus the optional month. Text values have their single
        ' quotes doubled, while year and warehouse are concatenated as they come.
        dsSql = "SELECT Analisis_Alquiler_Docs.strNumeroDoc, Analisis_Alquiler_Docs.nImporte, Analisis_Alquiler_Docs.numCdAlmacen, " & CampoDoc & ".strNomCliente, " & CampoDoc & ".strObserva, " & CampoDoc & ".memNotas, Analisis_Alquiler_Docs.sTipoDoc, " & CampoDoc & "." & CampoNum & " FROM Analisis_Alquiler_Docs LEFT OUTER JOIN " & CampoDoc & " ON Analisis_Alquiler_Docs.strNumeroDoc = " & CampoDoc & "." & CampoNum & " WHERE Analisis_Alquiler_Docs.numAño=" & view.GetRowCellValue(e.RowHandle, "numAño") & sqlColsLin & " AND Analisis_Alquiler_Docs.numCdAlmacen=" & view.GetRowCellValue(e.RowHandle, "numCdAlmacen") & " And Analisis_Alquiler_Docs.sTipoDoc='" & Replace(view.GetRowCellValue(e.RowHandle, "sTipoDoc") & "", "'", "''") & "' AND Analisis_Alquiler_Docs.strReferencia='" & Replace(view.GetRowCellValue(e.RowHandle, "strReferencia") & "", "'", "''") & "' ORDER BY " & CampoDoc & "." & CampoNum

        ' Each type loads its own detail grid and selects a fixed tab page: 0 for quotes, 1 for
        ' orders, 2 for delivery notes and 3 for invoices.
        Select Case view.GetRowCellValue(e.RowHandle, "sTipoDoc")
            Case "Presupuestados"
                Presupuestos(dsSql)
                Me.TabPane.SelectedPageIndex = 0
            Case "Pedidos"
                Pedidos(dsSql)
                Me.TabPane.SelectedPageIndex = 1
            Case "Alquilados"
                Albaranes(dsSql)
                Me.TabPane.SelectedPageIndex = 2
            Case "Facturados"
                Facturas(dsSql)
                Me.TabPane.SelectedPageIndex = 3
        End Select

        ' The tab pane and its close button stay hidden until a detail has been requested.
        Me.TabPane.Visible = True
        Me.cmdSalirDetalles.Visible = True

    End Sub

    ''' <summary>
    ''' Stores one document line's contribution to the analysis table, keyed by reference, year,
    ''' type, document number and line id.
    ''' </summary>
    Private Sub InsertarDoc(ByVal sRef As String, ByVal numAño As Integer, ByVal numMes As Integer, ByVal numCdAlmacen As Integer, ByVal nImporte As Single, ByVal sTipoDoc As String, ByVal strNumeroDoc As String, ByVal IdLinea As Long)
        Dim sSql As String
        Dim sCampos, sValores, sCampoBusqueda As String
        Dim numId As Long

        ' The existence check leaves out month and warehouse. A line already stored for the same
        ' reference, year, type, document and line id is not inserted again, even when the month
        ' differs.
        sSql = "SELECT strReferencia FROM Analisis_Alquiler_Docs WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND numAño=" & numAño & " AND sTipoDoc='" & Replace(sTipoDoc, "'", "''") & "' AND strNumeroDoc='" & Replace(strNumeroDoc, "'", "''") & "' AND nIdLinea=" & IdLinea
        Dim tbCheck = objFunciones.LlenarDataTable(sSql)
        If tbCheck.Rows.Count > 0 Then Exit Sub

        sCampoBusqueda = "numId"
        ' The new numId comes from objFunciones.ContadorPorMaximo over the numId column of
        ' Analisis_Alquiler_Docs, and it is fetched just before the insert.
        numId = objFunciones.ContadorPorMaximo("Analisis_Alquiler_Docs", "numId")
        sValores = numId

        ' The field list and the value list are built in step, so each field appended here must be
        ' paired with its value in the same order.
        sCampos = sCampoBusqueda
        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(sRef, "'", "''") & "'"

        sCampos = sCampos & ",numAño"
        sValores = sValores & "," & numAño
        sCampos = sCampos & ",numMes"
        sValores = sValores & "," & numMes
        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & numCdAlmacen

        sCampos = sCampos & ",nImporte"
        ' The amount goes through objFunciones.PuntosXComas before it is concatenated into the SQL
        ' text.
        sValores = sValores & "," & objFunciones.PuntosXComas(nImporte, False)

        sCampos = sCampos & ",sTipoDoc"
        sValores = sValores & ",'" & Replace(sTipoDoc, "'", "''") & "'"
        sCampos = sCampos & ",strNumeroDoc"
        sValores = sValores & ",'" & Replace(strNumeroDoc, "'", "''") & "'"
        sCampos = sCampos & ",nIdLinea"
        sValores = sValores & "," & IdLinea
        sSql = "INSERT INTO Analisis_Alquiler_Docs (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Builds the master article grid and its comparison detail, and it is called again after each
    ''' analysis run to show the new figures.
    ''' </summary>
    Public Sub CargarRejilla()
        Dim sIndices As DiseñoGrid = Nothing
        Dim dtsGenerico As DataSet = New DataSet()
        Dim dtTbArticulos As DataTable
        Dim dtTbComparativa As DataTable

        Dim sSql As String


        ' Only articles with bolGenerico=0 are listed, ordered by reference.
        sSql = "SELECT strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numCdProveedor FROM Articulos WHERE bolGenerico=0 ORDER BY strReferencia "
        With sIndices
            ' Each grid spec row holds caption, field name, width and data kind.
            .sDatosGridView = {{" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "600", "Texto"}, {"Familia", "strCodFamilia", "300", "Texto"}, {"SubFamilia", "strCodSubFamilia", "400", "Texto"}}
        End With

        ' The helper creates the columns and returns the filled DataTable, which is added to the
        ' DataSet so a relation can be defined on it.
        dtTbArticulos = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado de Referencias", sIndices.sDatosGridView, "Listado", "Articulos", sSql, False, bPrimera, False, False, False, Nothing)
        Me.grdAuxiliarView.OptionsView.ShowViewCaption = False
        dtsGenerico.Tables.Add(dtTbArticulos)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Lookup editors for warehouse, family, subfamily and supplier codes, each mapped onto its
        ' column in the master view.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        sSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)
        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)
        sSql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)

        '   Cargar Tabla Comparativa
        sSql = "SELECT numId, numAño, strReferencia, strDescripcion, numCdAlmacen, numMes1, numMes2, numMes3, numMes4, numMes5, numMes6, numMes7, numMes8, numMes9, numMes10, numMes11, numMes12, numTotal, sTipoDoc, fUltAnalisis, numImporteAnual FROM Analisis_Alquiler ORDER BY numAño, numCdAlmacen"
        ' Month columns appear in calendar order after year, annual quantity and annual amount.
        With sIndices
            .sDatosGridView = {{"Año", "numAño", "60", "Entero"}, {"Cantidad Anual", "numTotal", "90", "Entero"}, {"Importe Anual", "numImporteAnual", "100", "Importe"}, {"Enero", "numMes1", "95", "Entero"}, {"Febrero", "numMes2", "95", "Entero"}, {"Marzo", "numMes3", "95", "Entero"}, {"Abril", "numMes4", "95", "Entero"}, {"Mayo", "numMes5", "95", "Entero"}, {"Junio", "numMes6", "95", "Entero"}, {"Julio", "numMes7", "95", "Entero"}, {"Agosto", "numMes8", "95", "Entero"}, {"Septiembre", "numMes9", "100", "Entero"}, {"Octubre", "numMes10", "95", "Entero"}, {"Noviembre", "numMes11", "95", "Entero"}, {"Diciembre", "numMes12", "95", "Entero"}, {"F. Último Analisis", "fUltAnalisis", "100", "Fecha"}, {"Documento", "sTipoDoc", "100", "Texto"}, {"Almacen", "numCdAlmacen", "90", "Entero"}}
        End With

        ' The detail table is created against the BandedGridViewComparativa view of the same grid
        ' control.
        dtTbComparativa = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewComparativa, "Comparativa de Alquileres", sIndices.sDatosGridView, "Comparativa", "Analisis_Alquiler", sSql, False, bPrimera, False, False, False, Nothing)
        dtsGenerico.Tables.Add(dtTbComparativa)
        ' The relation named "Comparativa" links each article to its analysis rows by
        ' strReferencia. Because createConstraints is False, analysis rows whose reference is
        ' missing from the article list do not raise an error.
        dtsGenerico.Relations.Add("Comparativa", dtsGenerico.Tables(dtTbArticulos.TableName).Columns("strReferencia"), dtsGenerico.Tables(dtTbComparativa.TableName).Columns("strReferencia"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewComparativa, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Only the article table is bound, and the detail rows are reached through the relation.
        grdAuxiliar.DataSource = dtTbArticulos
        ' Detail rows are grouped by warehouse.
        objFunciones.CrearGrupoGRID(grdAuxiliar, BandedGridViewComparativa, "numCdAlmacen", True, 1)
        BandedGridViewComparativa.DetailHeight = 300

        ' bPrimera is False only before the first load, and it is set True further down, so this
        ' block adds the chart column, summary and check-mark selection once.
        If bPrimera = False Then

            ' i is 0 when the array bound and the loop limit are read, so one column is created.
            Dim i As Integer = 0
            '   Columna Grafico
            Dim cols(i) As BandedGridColumn
            For i = 0 To i

                cols(i) = Me.BandedGridViewComparativa.Columns.AddField("CampoSparkLine")
                cols(i).Caption = "Gráfico"
                cols(i).Width = 180
                ' Unbound column whose value is supplied by CustomUnboundColumnData.
                cols(i).UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                cols(i).OwnerBand = Me.BandedGridViewComparativa.Bands(0)
                cols(i).Visible = True
                cols(i).OptionsColumn.ReadOnly = False
                cols(i).OptionsColumn.AllowEdit = False
                cols(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains

            Next

            ' Sparkline editor that marks the first, last, highest and lowest monthly points.
            Dim colSparkLine = New RepositoryItemSparklineEdit()
            Dim view As SparklineViewBase = colSparkLine.View
            view.HighlightEndPoint = True
            view.HighlightMaxPoint = True
            view.HighlightMinPoint = True
            view.HighlightStartPoint = True


            ' Group summary on the chart column, shown in the warehouse group footer.
            Dim itmTotal As New DevExpress.XtraGrid.GridGroupSummaryItem
            itmTotal.FieldName = "CampoSparkLine"
            itmTotal.SummaryType = DevExpress.Data.SummaryItemType.Count
            itmTotal.DisplayFormat = "Total Año:"
            itmTotal.ShowInGroupColumnFooter = Me.BandedGridViewComparativa.Columns("CampoSparkLine")
            Me.BandedGridViewComparativa.GroupSummary.Add(itmTotal)

            cols(0).ColumnEdit = colSparkLine
            ' ColVIndex 3 moves the chart into the fourth visible position.
            Me.BandedGridViewComparativa.Columns("CampoSparkLine").ColVIndex = 3
            ' Adds check-mark selection to the article view.
            Dim check As New GridCheckMarksSelection(grdAuxiliarView)
        End If
        BandedGridViewComparativa.ViewCaption = "Comparativa           (Las Cantidades se Obtienen de las Fechas de Inicio y Fin de las Lineas de Detalle de los Documentos)"

        ' Articles are grouped by family and then by subfamily.
        objFunciones.CrearDOSGruposGRID(grdAuxiliar, grdAuxiliarView, "strCodFamilia", "strCodSubFamilia", False, 2, 2)

        grdAuxiliarView.ExpandAllGroups()
        BandedGridViewComparativa.ExpandAllGroups()
        grdAuxiliarView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' Marks the one-time setup as done for later reloads.
        bPrimera = True

        ' nrow is the article focused before an analysis run. Refocusing it and expanding its
        ' detail shows that reference's new figures after the reload.
        grdAuxiliarView.FocusedRowHandle = nrow
        grdAuxiliarView.ExpandMasterRow(nrow, 0)


    End Sub

    ''' <summary>
    ''' Feeds the chart with the twelve monthly quantities in January-to-December order. Each
    ''' numMesN must hold a number, because CDbl cannot convert DBNull.
    ''' </summary>
    Private Sub BandedGridViewComparativa_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles BandedGridViewComparativa.CustomUnboundColumnData
        If e.IsGetData Then
            Dim lstNumeros As New List(Of Double)
            Dim drv As DataRowView
            drv = CType(e.Row, DataRowView)
            lstNumeros.Add(CDbl(drv("numMes1")))
            lstNumeros.Add(CDbl(drv("numMes2")))
            lstNumeros.Add(CDbl(drv("numMes3")))
            lstNumeros.Add(CDbl(drv("numMes4")))
            lstNumeros.Add(CDbl(drv("numMes5")))
            lstNumeros.Add(CDbl(drv("numMes6")))
            lstNumeros.Add(CDbl(drv("numMes7")))
            lstNumeros.Add(CDbl(drv("numMes8")))
            lstNumeros.Add(CDbl(drv("numMes9")))
            lstNumeros.Add(CDbl(drv("numMes10")))
            lstNumeros.Add(CDbl(drv("numMes11")))
            lstNumeros.Add(CDbl(drv("numMes12")))
            e.Value = lstNumeros
        End If
    End Sub

    ''' <summary>
    ''' The caption itself holds the toggle state: "Ocultar Gráficos" collapses the layout to 24
    ''' pixels, and otherwise it expands to 200.
    ''' </summary>
    Private Sub lcgGraficos_Click(sender As Object, e As System.EventArgs) Handles lcgGraficos.Click
        If lcgGraficos.Text = "Ocultar Gráficos" Then
            lcgGraficos.Text = "Mostrar Gráficos"
            LayoutControl1.Height = 24
        Else
            lcgGraficos.Text = "Ocultar Gráficos"
            LayoutControl1.Height = 200
        End If

    End Sub

    Private Sub cmdAnalizarRef_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnalizarRef.Click
        ' At least one document type must be checked, otherwise no analysis would run.
        If chkPre.Checked = False And chkPed.Checked = False And chkAlb.Checked = False And chkFac.Checked = False Then
            objMsgBoxVoz.Show("Seleccione un Tipo de Documento", False, False, False, "", "")
            Exit Sub
        End If

        Dim vResp As MsgBoxResult

        vResp = objMsgBoxVoz.Show("Desea Analizar la Referencia Seleccionada?", False, True, False, "", "")
        If vResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Saved before the grid is rebuilt so CargarRejilla can refocus this article.
        Me.nrow = Me.grdAuxiliarView.FocusedRowHandle

        AbrirFrmEspere()


        ' AnalizarAlquileres reads sTablaCon and sInfoDoc, so both are set before each call.
        ' Checked types run in the order quotes, orders, delivery notes, invoices. For example,
        ' with quotes and invoices checked, the reference is analysed twice.
        If chkPre.Checked = True Then
            sTablaCon = "ConPreClientes"
            sInfoDoc = "Presupuestados"
            AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(Me.nrow, "strReferencia"))
        End If

        If chkPed.Checked = True Then
            sTablaCon = "ConPedClientes"
            sInfoDoc = "Pedidos"
            AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(Me.nrow, "strReferencia"))
        End If
        If chkAlb.Checked = True Then
            sTablaCon = "ConAlbClientes"
            sInfoDoc = "Alquilados"
            AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(Me.nrow, "strReferencia"))
        End If
        If chkFac.Checked = True Then
            sTablaCon = "ConFacClientes"
            sInfoDoc = "Facturados"
            AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(Me.nrow, "strReferencia"))
        End If

        ' The grid is reloaded once, after every checked type has run.
        Me.CargarRejilla()
        CerrarFrmEspere()

    End Sub

    Private Sub cmdAnalizarSeleccion_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnalizarSeleccion.Click
        Dim i As Integer
        Dim rowHandle As Integer

        If chkPre.Checked = False And chkPed.Checked = False And chkAlb.Checked = False And chkFac.Checked = False Then
            objMsgBoxVoz.Show("Seleccione un Tipo de Documento", False, False, False, "", "")
            Exit Sub
        End If

        Dim vResp As MsgBoxResult

        vResp = objMsgBoxVoz.Show("Esta Opción Analizará TODAS las Referencia Seleccionadas" & vbCrLf & vbCrLf & "ATENCION" & vbCrLf & vbCrLf & "Este Proceso Puede Tardar en Función de la Cantidad de Artículos," & vbCrLf & "Tipos de Documentos y Años Seleccionados" & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
        If vResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        AbrirFrmEspere()

        ' Loop indexes 0 to DataRowCount-1 are used directly as row handles of the article view.
        rowHandle = Me.grdAuxiliarView.DataRowCount
        For i = 0 To rowHandle - 1
            ' Only rows whose bolSelected value is True are analysed, and each one is also
            ' selected in the view.
            If Me.grdAuxiliarView.GetRowCellValue(i, "bolSelected") = True Then
                Me.grdAuxiliarView.SelectRow(i)
                lblAnalizando.Text = "Analizando la Referencia: " & Me.grdAuxiliarView.GetRowCellValue(i, "strReferencia") & " (" & Me.grdAuxiliarView.GetRowCellValue(i, "strDescripcion") & ") por favor espere...    "
                ' Lets the label repaint while the loop keeps the UI thread busy.
                Application.DoEvents()
                If chkPre.Checked = True Then
                    sTablaCon = "ConPreClientes"
                    sInfoDoc = "Presupuestados"
                    AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If

                If chkPed.Checked = True Then
                    sTablaCon = "ConPedClientes"
                    sInfoDoc = "Pedidos"
                    AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
                If chkAlb.Checked = True Then
                    sTablaCon = "ConAlbClientes"
                    sInfoDoc = "Alquilados"
                    AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
                If chkFac.Checked = True Then
                    sTablaCon = "ConFacClientes"
                    sInfoDoc = "Facturados"
                    AnalizarAlquileres(Me.grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
            End If

        Next

        ' nrow is not updated in this handler, so the reload refocuses whichever row was last
        ' stored in it.
        Me.CargarRejilla()

        ' The label returns to its idle caption once all references are done.
        lblAnalizando.Text = "ESTADISTICA DE ARTICULOS"

        CerrarFrmEspere()


    End Sub
End Class
