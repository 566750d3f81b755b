' Loads a yearly rental-analysis summary into a banded grid grouped by year, family and subfamily,
' and wires the grid's events to a detail panel and a chart. CargarResumen queries
' Analisis_Alquiler joined to Articulos, builds the columns and lookup editors through
' modInicio.objDesignerGridBand, adds an unbound sparkline column when bPrimera is False, then
' groups and expands the rows. Afterwards CustomUnboundColumnData feeds the sparkline with the
' twelve monthly quantities, and CustomDrawCell marks non-zero quantity cells with an icon.
' RowCellClick turns a clicked month or total cell into a document query shown in TabPane, and
' focus or click on a row reloads ChartComparativa for the row's reference.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebuilds the summary grid from the database; bPrimeraVez is passed into column creation and
    ''' set True at the end, so later calls run as repeat loads.
    ''' </summary>
    Public Sub CargarResumen()

        Dim sSQL As String
        Dim objDisenoGrid As Funciones.DiseñoGrid


        ' The inner join drops analysis rows whose reference has no article, bolGenerico=0 keeps
        ' only non-generic articles, and rows arrive ordered by year and then reference.
        sSQL = "SELECT Analisis_Alquiler.numAño, Analisis_Alquiler.strReferencia, Analisis_Alquiler.strDescripcion, Analisis_Alquiler.numCdAlmacen, Analisis_Alquiler.numMes1, 
            Analisis_Alquiler.numMes2, Analisis_Alquiler.numMes3, Analisis_Alquiler.numMes4, Analisis_Alquiler.numMes5, Analisis_Alquiler.numMes6, Analisis_Alquiler.numMes7, 
            Analisis_Alquiler.numMes8, Analisis_Alquiler.numMes9, Analisis_Alquiler.numMes10, Analisis_Alquiler.numMes11, Analisis_Alquiler.numMes12, Analisis_Alquiler.numTotal, 
            Analisis_Alquiler.sTipoDoc, Analisis_Alquiler.fUltAnalisis, Analisis_Alquiler.numImporteAnual, Articulos.strCodFamilia, Articulos.strCodSubFamilia
            FROM Analisis_Alquiler INNER JOIN Articulos ON Analisis_Alquiler.strReferencia = Articulos.strReferencia WHERE bolGenerico=0 ORDER BY Analisis_Alquiler.numAño, Analisis_Alquiler.strReferencia"


        ' Each row gives caption, bound field name, width in pixels and a type keyword, in that
        ' order, and the rows are listed in the grid's column order.
        objDisenoGrid.sDatosGridView = New String(,) {{" ", "imgToolTip", "25", "Object"},
                                                       {"Referencia", "strReferencia", "100", "Texto"},
                                                       {"Descripción", "strDescripcion", "300", "Texto"},
                                                       {"Año", "numAño", "60", "Entero"},
                                                       {"Cantidad Anual", "numTotal", "90", "Entero"},
                                                       {"Importe Anual", "numImporteAnual", "100", "Importe"},
                                                       {"Enero", "numMes1", "85", "Entero"},
                                                       {"Febrero", "numMes2", "85", "Entero"},
                                                       {"Marzo", "numMes3", "85", "Entero"},
                                                       {"Abril", "numMes4", "85", "Entero"},
                                                       {"Mayo", "numMes5", "85", "Entero"},
                                                       {"Junio", "numMes6", "85", "Entero"},
                                                       {"Julio", "numMes7", "85", "Entero"},
                                                       {"Agosto", "numMes8", "85", "Entero"},
                                                       {"Septiembre", "numMes9", "100", "Entero"},
                                                       {"Octubre", "numMes10", "85", "Entero"},
                                                       {"Noviembre", "numMes11", "95", "Entero"},
                                                       {"Diciembre", "numMes12", "95", "Entero"},
                                                       {"F. Último Analisis", "fUltAnalisis", "100", "Fecha"},
                                                       {"Documento", "sTipoDoc", "100", "Texto"},
                                                       {"Familia", "strCodFamilia", "200", "Texto"},
                                                       {"Sub Familia", "strCodSubFamilia", "210", "Texto"},
                                                       {"Almacen", "numCdAlmacen", "90", "Entero"}}


        ' The returned data source is bound to grdResumen; the title, band name and table name
        ' strings are passed straight through to CrearColumnasGrid.
        grdResumen.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(grdResumen, grdResumenView,
                                                                                "Comparativa de Alquileres",
                                                                                objDisenoGrid.sDatosGridView, "Comparativa", "Analisis_Alquiler",
                                                                                sSQL, False, bPrimeraVez, False, False, False, Nothing)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Lookup editor on the warehouse column, so the numeric numCdAlmacen is shown with its
        ' strNomAlmacen from Almacenes.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdResumenView, "numCdAlmacen", "Almacen", 80,
                                                       "strNomAlmacen", "Almacen", 150, "numCdAlmacen",
                                                       False, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Family lookup: the strCdFamilia value from Familias is matched against the grid's
        ' strCodFamilia column and strDescripcion is shown.
        modInicio.objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdResumenView, "strCdFamilia", "Código", 80,
                                                       "strDescripcion", "Familia", 150, "strCodFamilia",
                                                       False, False, False, "", "", 0, 0, 0)

        sSQL = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        ' Same lookup pattern for subfamilies, matched on strCodSubFamilia.
        modInicio.objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdResumenView, "strCdSubFamilia", "Código", 80,
                                                       "strDescripcion", "SubFamilia", 150, "strCodSubFamilia",
                                                       False, False, False, "", "", 0, 0, 0)


        ' Sets the detail row height used when a row is expanded.
        grdResumenView.DetailHeight = 300

        'Esto es para crear un campo no ligado , para que en él , se presente el grafico

        If bPrimera = False Then

            ' With FieldCount 0 the array has one slot and the loop below runs once, so exactly
            ' one column named CampoSparkLine is added.
            Dim FieldCount As Integer = 0

            'Create a grid column collection to contain unbound columns.
            Dim BandedGridColumn(FieldCount) As BandedGridColumn

            ' The column is created by field name only; its values come from
            ' CustomUnboundColumnData, not from the data source.
            For i = 0 To FieldCount

                'Add a chart column to the collection.
                BandedGridColumn(i) = grdResumenView.Columns.AddField("CampoSparkLine")
                BandedGridColumn(i).Caption = "Gráfico"
                BandedGridColumn(i).Width = 180
                ' Make this column unbound.
                BandedGridColumn(i).UnboundType = UnboundColumnType.Decimal
                ' In a banded view a column must belong to a band to be displayed, so it is
                ' attached to the first band.
                BandedGridColumn(i).OwnerBand = Me.grdResumenView.Bands(0)

                BandedGridColumn(i).Visible = True
                BandedGridColumn(i).OptionsColumn.ReadOnly = False
                ' AllowEdit False keeps the cell from opening an editor even though ReadOnly is
                ' False.
                BandedGridColumn(i).OptionsColumn.AllowEdit = False

                BandedGridColumn(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains

            Next

            ' Create a SparklineEdit editor.
            Dim repositorySparklineEdit As RepositoryItemSparklineEdit = New RepositoryItemSparklineEdit
            ' The highlight settings are applied to the editor's view object, so every cell using
            ' this editor marks its first, last, highest and lowest month.
            Dim view As DevExpress.Sparkline.SparklineViewBase = repositorySparklineEdit.View
            ' Configure the view.
            view.HighlightEndPoint = True
            view.HighlightMaxPoint = True
            view.HighlightMinPoint = True
            view.HighlightStartPoint = True


            ' Adds a Count summary on the chart column to each group row.
            Dim gridGroupSummaryItem1 As DevExpress.XtraGrid.GridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem()
            gridGroupSummaryItem1.FieldName = "CampoSparkLine"
            gridGroupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Count
            ' The format string has no placeholder, so the group footer shows only the fixed text
            ' and not the count.
            gridGroupSummaryItem1.DisplayFormat = "Total Año:"
            gridGroupSummaryItem1.ShowInGroupColumnFooter = grdResumenView.Columns("CampoSparkLine")
            grdResumenView.GroupSummary.Add(gridGroupSummaryItem1)

            ' Assign the SparklineEdit editor to the chart column.
            BandedGridColumn(0).ColumnEdit = repositorySparklineEdit

            ' Moves the chart column to visible index 4, the fifth visible column.
            grdResumenView.Columns("CampoSparkLine").ColVIndex = 4

        End If


        'Crear 3 agrupaciones en el Grid, AÑO, FAMILIA Y SUBFAMILIA, Y CONSIDERAR LA UNION DE LAS FAMILIAS A CADA SUBFAMILIA
        objFunciones.CrearTRESGruposGRID(grdResumen, grdResumenView, "numAño", "strCodFamilia", "strCodSubFamilia", False, 2, 2, 2)

        ' Groups are expanded after grouping so every article row is visible straight after
        ' loading.
        grdResumenView.ExpandAllGroups()

        bPrimeraVez = True

    End Sub


    Private Sub grdResumenView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdResumenView.CustomUnboundColumnData

        ' Only reads are handled; when the grid writes a value back to the unbound column nothing
        ' is stored.
        If e.IsGetData Then

            Dim listaNumeros As New List(Of Double)

            ' Assumes each grid row is a DataRowView; every numMes field must hold a number, since
            ' CDbl of a database null throws.
            Dim dvr As DataRowView = e.Row


            listaNumeros.Add(CDbl(dvr("numMes1")))
            listaNumeros.Add(CDbl(dvr("numMes2")))
            listaNumeros.Add(CDbl(dvr("numMes3")))
            listaNumeros.Add(CDbl(dvr("numMes4")))
            listaNumeros.Add(CDbl(dvr("numMes5")))
            listaNumeros.Add(CDbl(dvr("numMes6")))
            listaNumeros.Add(CDbl(dvr("numMes7")))
            listaNumeros.Add(CDbl(dvr("numMes8")))
            listaNumeros.Add(CDbl(dvr("numMes9")))
            listaNumeros.Add(CDbl(dvr("numMes10")))
            listaNumeros.Add(CDbl(dvr("numMes11")))
            listaNumeros.Add(CDbl(dvr("numMes12")))
            ' The list holds January to December in order, and the sparkline editor draws these
            ' twelve values as its points.
            e.Value = listaNumeros

        End If

    End Sub

    ''' <summary>
    ''' Opens the documents behind a clicked month or yearly total cell in the matching TabPane
    ''' page.
    ''' </summary>
    Private Sub grdResumenView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles grdResumenView.RowCellClick

        Dim DETAILView As BandedGridView = TryCast(sender, BandedGridView)

        'Concatenar la busqueda

        Dim sCadMes As String
        ' Matches on the column Name, which follows the pattern col plus field name, rather than
        ' on FieldName.
        Select Case e.Column.Name

            Case "colnumMes1", "colnumMes2", "colnumMes3", "colnumMes4", "colnumMes5", "colnumMes6", "colnumMes7", "colnumMes8", "colnumMes9", "colnumMes10", "colnumMes11", "colnumMes12"

                ' Removing the prefix leaves the month number, e.g. colnumMes7 becomes "7",
                ' converts to 7 and yields the filter " AND Analisis_Alquiler_Docs.numMes=7".
                Dim iMes As Integer = Replace(e.Column.Name, "colnumMes", "")
                sCadMes = " AND Analisis_Alquiler_Docs.numMes=" & iMes

            Case "colnumTotal", "colnumImporteAnual"

                ' Total and annual amount cells query the whole year, so no month filter is added.
                sCadMes = ""

            Case Else

                ' Clicks on any other column leave the detail panel as it is.
                Exit Sub

        End Select

        Dim sSql As String
        Dim sTablaDoc As String = Nothing
        Dim sCampoDoc As String = Nothing

        ' Chooses the document header table and its number field from the row's document type,
        ' e.g. Pedidos maps to PedClientes.strNumPedido.
        Select Case DETAILView.GetRowCellValue(e.RowHandle, "sTipoDoc")

            Case "Presupuestados"

                sTablaDoc = "PreClientes"
                sCampoDoc = "strNumPresupuesto"

            Case "Pedidos"

                sTablaDoc = "PedClientes"
                sCampoDoc = "strNumPedido"

            Case "Alquilados"

                sTablaDoc = "AlbClientes"
                sCampoDoc = "strNumAlbaran"

            Case "Facturados"

                sTablaDoc = "FacClientes"
                sCampoDoc = "strNumFactura"

        End Select

        ' The left outer join keeps document lines even when no header matches; year and warehouse
        ' are inserted unquoted, while the text values are quoted with single quotes doubled.
        sSql = "SELECT Analisis_Alquiler_Docs.strNumeroDoc, Analisis_Alquiler_Docs.nImporte, Analisis_Alquiler_Docs.numCdAlmacen, " &
               sTablaDoc & ".strNomCliente, " & sTablaDoc & ".strObserva, " & sTablaDoc & ".memNotas, Analisis_Alquiler_Docs.sTipoDoc, " &
               sTablaDoc & "." & sCampoDoc & " FROM Analisis_Alquiler_Docs LEFT OUTER JOIN " &
                sTablaDoc & " ON Analisis_Alquiler_Docs.strNumeroDoc = " & sTablaDoc & "." & sCampoDoc & " WHERE Analisis_Alquiler_Docs.numAño=" &
                DETAILView.GetRowCellValue(e.RowHandle, "numAño") &
               sCadMes & " AND Analisis_Alquiler_Docs.numCdAlmacen=" &
               DETAILView.GetRowCellValue(e.RowHandle, "numCdAlmacen") &
               " And Analisis_Alquiler_Docs.sTipoDoc='" & Convert.ToString(DETAILView.GetRowCellValue(e.RowHandle, "sTipoDoc")).Replace("'", "''") &
               "' AND Analisis_Alquiler_Docs.strReferencia='" & Convert.ToString(DETAILView.GetRowCellValue(e.RowHandle, "strReferencia")).Replace("'", "''") &
               "' ORDER BY " & sTablaDoc & "." & sCampoDoc


        ' Each document type has its own loader and tab: budgets 0, orders 1, delivery notes 2,
        ' invoices 3.
        Select Case DETAILView.GetRowCellValue(e.RowHandle, "sTipoDoc")


            Case "Presupuestados"

                Presupuestos(sSql)
                Me.TabPane.SelectedPageIndex = 0

            Case "Pedidos"

                Pedidos(sSql)
                Me.TabPane.SelectedPageIndex = 1

            Case "Alquilados"

                Albaranes(sSql)
                Me.TabPane.SelectedPageIndex = 2

            Case "Facturados"

                Facturas(sSql)
                Me.TabPane.SelectedPageIndex = 3

        End Select

        ' The panel and its close button are shown once the data is loaded; FocusedRowChanged
        ' hides them again.
        Me.TabPane.Visible = True
        Me.cmdSalirDetalles.Visible = True

    End Sub

    ''' <summary>
    ''' When focus moves to another row, empties the chart, redraws it for the newly focused
    ''' reference and closes the detail panel.
    ''' </summary>
    Private Sub grdResumenView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdResumenView.FocusedRowChanged

        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        Dim lista_sPoint As New List(Of SeriesPoint)

        Dim i As Integer = 0

        For i = 0 To ChartComparativa.Series.Count - 1

            Dim sp As SeriesPoint
            ' Points are first copied to a list because removing them while enumerating the Points
            ' collection would throw.
            For Each sp In ChartComparativa.Series(i).Points
                lista_sPoint.Add(sp)
            Next

            Dim sp2 As SeriesPoint
            For Each sp2 In lista_sPoint
                ChartComparativa.Series(i).Points.Remove(sp2)
            Next

        Next

        ' CargarGrafico receives the strReferencia of the focused row.
        CargarGrafico(View.GetRowCellValue(View.FocusedRowHandle, "strReferencia"))

        ' Hiding the detail here means a stale document list never stays open beside another
        ' article's chart.
        Me.cmdSalirDetalles.Visible = False
        Me.TabPane.Visible = False

    End Sub

    ''' <summary>
    ''' Clicking a row redraws the chart the same way but leaves the detail panel open, so
    ''' RowCellClick can show it.
    ''' </summary>
    Private Sub grdResumenView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdResumenView.RowClick

        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        Dim lista_sPoint As New List(Of SeriesPoint)

        Dim i As Integer = 0

        For i = 0 To ChartComparativa.Series.Count - 1

            Dim sp As SeriesPoint
            For Each sp In ChartComparativa.Series(i).Points
                lista_sPoint.Add(sp)
            Next

            Dim sp2 As SeriesPoint
            For Each sp2 In lista_sPoint
                ChartComparativa.Series(i).Points.Remove(sp2)
            Next

        Next

        ' Uses FocusedRowHandle instead of the clicked row, so the chart follows whichever row
        ' holds focus.
        CargarGrafico(View.GetRowCellValue(View.FocusedRowHandle, "strReferencia"))

    End Sub

    ''' <summary>
    ''' Draws a small icon in the top-left corner of each non-zero month, yearly quantity or yearly
    ''' amount cell.
    ''' </summary>
    Private Sub grdResumenView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdResumenView.CustomDrawCell


        ' Only one of the twelve month names can match the current cell's column, so at most one
        ' icon is drawn per month cell.
        For i = 1 To 12

            ' Cells without a valid row handle are skipped and keep the normal drawing.
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                If e.Column.FieldName = "numMes" & i Then
                    ' The value goes through ToString before CDbl; zero cells get no icon, while
                    ' non-zero ones draw the default content first and then the image one pixel
                    ' inside the cell.
                    If Not CDbl(e.CellValue.ToString()) = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                    End If
                End If
            End If

        Next


        ' The yearly amount column is marked under the same non-zero rule.
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            If e.Column.FieldName = "numImporteAnual" Then
                If Not CDbl(e.CellValue.ToString()) = 0 Then
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

        ' The yearly quantity column uses the same rule, matching the columns that RowCellClick
        ' responds to.
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            If e.Column.FieldName = "numTotal" Then
                If Not CDbl(e.CellValue.ToString()) = 0 Then
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

    End Sub

End Class
