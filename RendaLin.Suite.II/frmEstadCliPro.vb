' Builds a yearly sales-by-client or purchases-by-supplier statistic, shown as a master grid with
' monthly columns and a bar chart. The two navigation buttons call DatosVentasCompras with the
' table and column names for their mode. That method empties a work table and refills it with one
' row per client or supplier from monthly invoice totals. It then reloads that table into the
' grid, adds related detail levels (invoices, invoice lines, invoiced lines and pending
' delivery-note lines) and calls CargarGraficos to chart the same rows. The lime-green back colour
' on the active button records the current mode, and the focused-row handler reads it later.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraCharts
Imports Funciones
Imports DevExpress.XtraRichEdit.Layout

''' <summary>
''' TotalMes is shared with CargarGraficos. The active mode is kept only in the navigation buttons'
''' colours and is read back when the focused row in grdCliProView changes.
''' </summary>
Public Class frmEstadCliPro
    ''' <summary>
    ''' Per-month chart totals as Single, indexed 1 to 12 by calendar month; index 0 is declared but
    ''' no code here reads or writes it. CargarGraficos resets these values before every refill.
    ''' </summary>
    Private TotalMes(12) As Single

    ''' <summary>
    ''' Prepares the form before any statistic is run: the year box starts at the current year, and
    ''' the search control and series lookup are wired up. No data is loaded until a navigation
    ''' button is clicked.
    ''' </summary>
    Private Sub frmEstadCliPro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        txtAño.EditValue = Year(Now)

        ' Connects ctlBuscar to the master view so the user can search the rows that
        ' DatosVentasCompras loads later.
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, grdCliProView, Me.Name, ctlBuscar, False)

        Dim objGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        'Activa eventos para colorear rejilla
        For Each objGridView In grdAuxiliar.ViewCollection
            ' Creates one clsEventosBANDEDGRID per view in grdAuxiliar, so every level of the grid
            ' gets the colouring events, not only the master view. The shared variable ends up
            ' holding the instance for the last view.
            clsColorearRejilla = New clsEventosBANDEDGRID(objGridView, False)
        Next

        ' Fills slueSerieExcl from the client series list. DatosVentasCompras reads its text to
        ' leave one invoice series out of every yearly query.
        objSlueGrid.CargarSeries("SeriesCli", slueSerieExclView, slueSerieExcl, "")
    End Sub

    ''' <summary>
    ''' Parameters: sTablaFac and sTablaAlb are the invoice and delivery-note header tables, with
    ''' "Con" in front of their names for the line tables. sTablaCliPro and sCampoCliPro are the
    ''' party table and its key column. sTablaCampoCdFac is the party code column inside the invoice
    ''' tables and the work table. sNombrePrecio is the price or cost column, and sIdLinea is the
    ''' line id column. The order of steps matters: work table rows first, then the chart, then the
    ''' grids and relations, and the data source last.
    ''' </summary>
    Private Sub DatosVentasCompras(ByVal sTipo As String, ByVal sTablaFac As String, ByVal sTablaAlb As String, ByVal sCampoCliPro As String, ByVal sTablaCliPro As String, ByVal sTablaEstadComVen As String, ByVal sTablaCampoCdFac As String, ByVal sNombrePrecio As String, ByVal sIdLinea As String)
        Dim dt As DataTable, dr As DataRow, dr1 As DataRow
        Dim drDocumentos As DataTable, drDetalles As DataTable
        Dim sSQL As String, d5, s5 As String
        Dim sNomCampos1 As String, sNomCampos2 As String
        Dim sNombreCli As String
        Dim sPoblacion As String, sProvinci As String
        Dim j As Integer
        Dim Total(12) As Double, Suma As Double
        Dim drDataTable As DataTable

        ' The work table is shared by every run of the same mode, so it is emptied first.
        ' Otherwise rows from an earlier year or series would be added to the new totals.
        objFunciones.ExecuteSql("DELETE FROM " & sTablaEstadComVen)

        ' s5 becomes a ready-made "series different from X AND " prefix that is inserted at the
        ' start of later WHERE clauses. Single quotes are doubled so the text stays one SQL
        ' literal. When the box is empty, s5 stays Nothing, which Visual Basic treats as equal to
        ' "" in the check below and as an empty string when concatenated.
        If slueSerieExcl.Text <> "" Then s5 = sTablaFac & ".strSerie<>'" & Replace(slueSerieExcl.Text, "'", "''") & "' AND "
        If s5 = "" Then
            ' d5 lists each distinct party code that has ever invoiced, across all years. A party
            ' with no invoices in the chosen year still gets a work row with every month at zero.
            d5 = "SELECT DISTINCT " & sTablaCampoCdFac & " FROM " & sTablaFac & " ORDER  BY " & sTablaCampoCdFac
        Else
            d5 = "SELECT DISTINCT " & sTablaCampoCdFac & " FROM " & sTablaFac & " WHERE " & sTablaFac & ".strSerie<>'" & Replace(slueSerieExcl.Text, "'", "''") & "' ORDER  BY " & sTablaCampoCdFac
        End If
        ' A year of 0 would match no invoice, so it falls back to the current year before any
        ' query uses txtAño.
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now)
        dt = objFunciones.LlenarDataTable(d5)
        For Each dr In dt.Rows
            frmPrincipal.IniciaBarraProgreso(dt.Rows.Count, "Calculando Estadística...")
            ' Because the query groups by month and party, it returns at most one row per month
            ' for this one party. The amount is the taxable total minus shipping and the
            ' prompt-payment discount. Example: January invoices with numTotalImporte 1000,
            ' numPortes 20 and numDescuentoPP 30 give Mes 1 and Suma 950.
            sSQL = "SELECT  DATEPART(mm, " & sTablaFac & ".fecFecha) As Mes, " &
                "SUM(" & sTablaFac & ".numTotalImporte-" & sTablaFac & ".numPortes-" & sTablaFac & ".numDescuentoPP) As Suma, " &
                sTablaFac & "." & sTablaCampoCdFac & " FROM " & sTablaFac &
                " WHERE " & s5 & " (Year(" & sTablaFac & ".fecFecha) = " & txtAño.EditValue & ")" &
                " AND (" & sTablaFac & "." & sTablaCampoCdFac & " = " & dr.Item(sTablaCampoCdFac) & ")" &
                " GROUP BY DATEPART(mm, " & sTablaFac & ".fecFecha), " & sTablaFac & "." & sTablaCampoCdFac &
                " ORDER BY mes"
            drDocumentos = objFunciones.LlenarDataTable(sSQL)
            For Each dr1 In drDocumentos.Rows
                ' Mes from DATEPART runs from 1 to 12 and is used directly as the Total index.
                ' Assigning rather than adding is correct because each month appears only once.
                ' Example: rows (1, 950) and (3, 200) leave Total(1)=950, Total(3)=200, all other
                ' months 0, and Suma=1150.
                Total(dr1("Mes")) = objFunciones.QuitarNuloN(dr1("Suma"))
                Suma += objFunciones.QuitarNuloN(dr1("Suma"))
            Next
            ' Looks up the party's name in sTablaCliPro by matching sCampoCliPro to the invoice's
            ' party code. Town and province below are fetched the same way, each with its own
            ' lookup.
            sNombreCli = objFunciones.Vinculo(sTablaCliPro, "strNombre", sCampoCliPro, dr.Item(sTablaCampoCdFac), NumTipoDato.Numero, NumTipoDato.Texto, "")
            ' sNomCampos1 collects the column list and sNomCampos2 the matching VALUES list. Both
            ' are built in the same order so each value lines up with its column. Each total goes
            ' through PuntosXComas before it is written into the SQL text.
            sNomCampos1 = "nEnero"
            sNomCampos2 = objFunciones.PuntosXComas(Total(1), False)

            sNomCampos1 &= ",nFebrero"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(2), False)
            sNomCampos1 &= ",nMarzo"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(3), False)
            sNomCampos1 &= ",nAbril"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(4), False)
            sNomCampos1 &= ",nMayo"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(5), False)
            sNomCampos1 &= ",nJunio"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(6), False)
            sNomCampos1 &= ",nJulio"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(7), False)
            sNomCampos1 &= ",nAgosto"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(8), False)
            sNomCampos1 &= ",nSeptiembre"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(9), False)
            sNomCampos1 &= ",nOctubre"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(10), False)
            sNomCampos1 &= ",nNoviembre"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(11), False)
            sNomCampos1 &= ",nDiciembre"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Total(12), False)
            sNomCampos1 &= ",nTotal"
            sNomCampos2 &= "," & objFunciones.PuntosXComas(Suma, False)

            ' The party code is written without quotes, so it goes into the work table as a
            ' numeric literal, the same way it was compared in the monthly query.
            sNomCampos1 &= "," & sTablaCampoCdFac
            sNomCampos2 &= "," & dr.Item(sTablaCampoCdFac)
            sNomCampos1 &= ",strNombre"
            ' The name is made non-null and its quotes are doubled so that a name containing an
            ' apostrophe does not break the INSERT. Town and province go through CaracterNoValido
            ' instead.
            sNomCampos2 &= ",'" & Replace(objFunciones.QuitarNulo(sNombreCli), "'", "''") & "'"
            sNomCampos1 &= ",numAño"
            sNomCampos2 &= "," & txtAño.EditValue
            sNomCampos1 &= ",strPoblacion"

            sPoblacion = objFunciones.Vinculo(sTablaCliPro, "strPoblaci", sCampoCliPro, dr.Item(sTablaCampoCdFac), NumTipoDato.Numero, NumTipoDato.Texto, "")
            sNomCampos2 &= ",'" & objFunciones.CaracterNoValido(sPoblacion) & "'"
            sNomCampos1 &= ",strProvincia"
            sProvinci = objFunciones.Vinculo(sTablaCliPro, "strProvinc", sCampoCliPro, dr.Item(sTablaCampoCdFac), NumTipoDato.Numero, NumTipoDato.Texto, "")
            sNomCampos2 &= ",'" & objFunciones.CaracterNoValido(sProvinci) & "'"

            ' Inserts exactly one work row per party code from d5, with twelve monthly amounts,
            ' the yearly total in nTotal, the year, and the descriptive columns.
            sSQL = "INSERT INTO " & sTablaEstadComVen & " (" & sNomCampos1 & ") VALUES (" & sNomCampos2 & ")"
            objFunciones.ExecuteSql(sSQL)
            ' Totals are only assigned for months that appear in the query result. Without this
            ' reset, a party with no March sales would inherit the previous party's March figure,
            ' and Suma would keep adding across parties.
            For j = 1 To 12 : Total(j) = 0 : Next
            Suma = 0
            sNombreCli = ""
        Next

        'Llena Grid principal
        Dim objDesignerGrid As New DiseñoGrid
        Dim myDataSet As New DataSet

        ' Called only after every INSERT has finished, because CargarGraficos reads its monthly
        ' totals back from the same work table.
        CargarGraficos(sTablaEstadComVen)

        ' Reads the work table back for the master level. sTablaCampoCdFac is the key that the
        ' later relations join on, so it must stay in this column list.
        sSQL = "SELECT " & sTablaCampoCdFac & ", strNombre, nEnero, nFebrero, " &
            "nMarzo, nAbril, nMayo, nJunio, nJulio, nAgosto, nSeptiembre, nOctubre, nNoviembre, " &
            "nDiciembre, nTotal, bolAlbaran, numAño, strPoblacion, strProvincia  FROM " & sTablaEstadComVen

        ' Each entry gives the caption, the field, the width and the format type for one column.
        ' The header of the nTotal column repeats the chosen year.
        objDesignerGrid.sDatosGridView = {
            {"Código", sTablaCampoCdFac, "100", "Texto"},
            {"Nombre", "strNombre", "280", "Texto"},
            {"Importe Total Año " & txtAño.EditValue, "nTotal", "110", "Importe"},
            {"Enero", "nEnero", "80", "Importe"},
            {"Febrero", "nFebrero", "80", "Importe"},
            {"Marzo", "nMarzo", "80", "Importe"},
            {"Abril", "nAbril", "80", "Importe"},
            {"Mayo", "nMayo", "80", "Importe"},
            {"Junio", "nJunio", "80", "Importe"},
            {"Julio", "nJulio", "80", "Importe"},
            {"Agosto", "nAgosto", "80", "Importe"},
            {"Septiembre", "nSeptiembre", "95", "Importe"},
            {"Octubre", "nOctubre", "80", "Importe"},
            {"Noviembre", "nNoviembre", "90", "Importe"},
            {"Diciembre", "nDiciembre", "90", "Importe"},
            {"Población", "strPoblacion", "280", "Texto"},
            {"Provincia", "strProvincia", "280", "Texto"}
        }
        ' The DataTable returned here is both the master grid's data source and the parent table
        ' of the Documentos, Movimientos and Albaranes relations below.
        drDataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdCliProView, "Estadística de " & sTablaCliPro & " Año: " & txtAño.EditValue,
                                                     objDesignerGrid.sDatosGridView, "Estadísticas", sTablaEstadComVen, sSQL, False, False, False, False, False, Nothing)
        'Agrega Grid principal
        myDataSet.Tables.Add(drDataTable)

        'Totales del Grid principal
        grdCliProView.Columns("nTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nTotal", "{0:c2}")})
        ' Footer sums for each month column under the master level. Together with the nTotal sum
        ' above, the footer shows totals for the whole year and for each month across all listed
        ' parties.
        grdCliProView.Columns("nEnero").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nEnero", "{0:c2}")})
        grdCliProView.Columns("nFebrero").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nFebrero", "{0:c2}")})
        grdCliProView.Columns("nMarzo").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nMarzo", "{0:c2}")})
        grdCliProView.Columns("nAbril").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nAbril", "{0:c2}")})
        grdCliProView.Columns("nMayo").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nMayo", "{0:c2}")})
        grdCliProView.Columns("nJunio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nJunio", "{0:c2}")})
        grdCliProView.Columns("nJulio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nJulio", "{0:c2}")})
        grdCliProView.Columns("nAgosto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nAgosto", "{0:c2}")})
        grdCliProView.Columns("nSeptiembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nSeptiembre", "{0:c2}")})
        grdCliProView.Columns("nOctubre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nOctubre", "{0:c2}")})
        grdCliProView.Columns("nNoviembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nNoviembre", "{0:c2}")})
        grdCliProView.Columns("nDiciembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nDiciembre", "{0:c2}")})

        ' Adds the same Sum as group-level totals through CrearSumatorioGrupoGRID, so that
        ' grouping the master view by a column also shows subtotals per group.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nTotal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nEnero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nFebrero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nMarzo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nAbril", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nMayo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nJunio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nJulio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nAgosto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nSeptiembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nOctubre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nNoviembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nDiciembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdCliProView.OptionsView.ShowFooter = True
        grdCliProView.OptionsView.ShowViewCaption = False

        'Llena Grid Documentos
        sSQL = "SELECT DISTINCT " & sTablaFac & ".strNumFactura," & sTablaFac & ".numPortes, " & sTablaFac & "." & sTablaCampoCdFac & ", " & sTablaFac & ".strSuDocumento, " & sTablaFac & ".strSerie, " &
                sTablaFac & ".fecFecha, " & sTablaFac & ".fecFechaEntrega, " & sTablaFac & ".fecFechaSolicitud, " & sTablaFac & ".numImpBruto, " & sTablaFac & ".numDtoTotal, " & sTablaFac & ".numPorDtoPP, " &
                sTablaFac & ".numDescuentoPP, " & sTablaFac & ".numTotalImporte, " & sTablaFac & ".numCdFormaPago, " & sTablaFac & ".numCdRepresentante, " & sTablaFac & ".numTotalIva, " &
                sTablaFac & ".numTotalFactura, " & sTablaFac & ".strObserva, " & sTablaFac & ".memNotas  FROM " & sTablaFac &
                " INNER JOIN Con" & sTablaFac & " ON " & sTablaFac & ".strNumFactura = Con" & sTablaFac & ".strNumFactura" &
                " WHERE " & s5 & " (Year(" & sTablaFac & ".fecFecha) = " & txtAño.EditValue & ")"
        objDesignerGrid.sDatosGridView = {
                {"Nº Factura", "strNumFactura", "110", "Texto"},
                {"Su Documento", "strSuDocumento", "100", "Texto"},
                {"Fecha", "fecFecha", "90", "Fecha"},
                {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
                {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
                {"Importe Bruto", "numImpBruto", "80", "Importe"},
                {"Dto. Material", "numDtoTotal", "80", "Importe"},
                {"% Dto. Comercial", "numPorDtoPP", "100", "Porcentaje"},
                {"Importe Dto. Comercial", "numDescuentoPP", "90", "Importe"},
                {"Portes", "numPortes", "95", "Importe"},
                {"Base Imponible", "numTotalImporte", "95", "Importe"},
                {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                {"Importe Total", "numTotalFactura", "100", "Importe"},
                {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                {"Comercial", "numCdRepresentante", "120", "Entero"},
                {"Observaciones", "strObserva", "300", "Texto"},
                {"Notas", "memNotas", "200", "Texto"}
                }
        ' This level is labelled as sales invoices and "FacClientes" in both modes. The table name
        ' actually queried comes from sTablaFac.
        drDocumentos = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDocumentosView, "Listado de Facturas",
                                                     objDesignerGrid.sDatosGridView, "Facturas de Ventas", "FacClientes", sSQL, False, False, False, False, False, Nothing)

        ' The invoice level and its lines level are added only when invoices exist for the year.
        ' The movements and pending delivery-note levels below are added in every case.
        If drDocumentos.Rows.Count > 0 Then
            grdDocumentosView.OptionsView.ShowViewCaption = False
            myDataSet.Tables.Add(drDocumentos)

            'Relaciona la Tabla Documentos con el Documento
            myDataSet.Relations.Add("Documentos", myDataSet.Tables(drDataTable.TableName).Columns(sTablaCampoCdFac), myDataSet.Tables(drDocumentos.TableName).Columns(sTablaCampoCdFac), False)

            'Totales del Grid de Documentos
            grdDocumentosView.Columns("numPortes").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPortes", "{0:c2}")})
            ' Footer sums for the invoice level, one per amount column. This level's footer is
            ' only switched on when invoices exist.
            grdDocumentosView.Columns("numImpBruto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpBruto", "{0:c2}")})
            grdDocumentosView.Columns("numDtoTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDtoTotal", "{0:c2}")})
            grdDocumentosView.Columns("numDescuentoPP").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDescuentoPP", "{0:c2}")})
            grdDocumentosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdDocumentosView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
            grdDocumentosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})

            grdDocumentosView.OptionsView.ShowFooter = True

            'Llena Grid Detalles con las Referencias de las Facturas
            sSQL = "SELECT Con" & sTablaFac & ".strNumFactura, Con" & sTablaFac & ".strReferencia, Con" & sTablaFac & ".strDescripcion, Con" & sTablaFac & ".numCdAlmacen," &
                " Con" & sTablaFac & ".numDto, Con" & sTablaFac & ".numCantidad, Con" & sTablaFac & ".numServidas, Con" & sTablaFac & ".numImporte, Con" & sTablaFac & "." & sNombrePrecio &
                ", Con" & sTablaFac & "." & sIdLinea & ", Con" & sTablaFac & "." & sIdLinea & ", " & sTablaFac & ".fecFecha, Con" & sTablaFac & ".numDiasAlq,Con" & sTablaFac & ".numCoeficiente, Con" & sTablaFac & ".fecFechaInicio, Con" & sTablaFac & ".fecFechaFin, " &
                "  Con" & sTablaFac & ".strGrupoRef, Con" & sTablaFac & ".strSubGrupoRef" &
                " FROM Con" & sTablaFac &
                " INNER JOIN " & sTablaFac & " ON Con" & sTablaFac & ".strNumFactura = " & sTablaFac & ".strNumFactura "

            ' imgToolTip and imgEvolRefe are not returned by the query. They are declared here as
            ' Object columns for the grid layout.
            objDesignerGrid.sDatosGridView = {
                     {"Almacen", "numCdAlmacen", "125", "Entero"},
                     {" ", "imgToolTip", "25", "Object"},
                     {" ", "imgEvolRefe", "25", "Object"},
                     {"Referencia", "strReferencia", "100", "Texto"},
                     {"Descripción", "strDescripcion", "300", "Memo"},
                     {"Cantidad", "numCantidad", "90", "Cantidad"},
                     {"Precio", sNombrePrecio, "95", "Precio"},
                     {"% Dto.", "numDto", "80", "Cantidad"},
                     {"Importe", "numImporte", "95", "Importe"},
                     {"Días Alquiler", "numDiasAlq", "60", "Entero"},
                     {"Coeficiente", "numCoeficiente", "70", "Cantidad"},
                     {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"},
                     {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
                     {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                     {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"}
                }
            drDetalles = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Referencias",
                                                                 objDesignerGrid.sDatosGridView, "Detalles de Facturas", "Con" & sTablaFac, sSQL, False, False, False, False, False, Nothing)

            'Almacenes
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Attaches a lookup built from Almacenes to numCdAlmacen on the lines level, so the
            ' warehouse name from strNomAlmacen can be shown for the stored code.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            grdDetallesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            grdDetallesView.OptionsView.ShowFooter = True

            'Agrega Grid de Detalles
            myDataSet.Tables.Add(drDetalles)
            'Relaciona la Tabla Detalles con el Documento
            myDataSet.Relations.Add("Detalles", myDataSet.Tables(drDocumentos.TableName).Columns("strNumFactura"), myDataSet.Tables(drDetalles.TableName).Columns("strNumFactura"), False)

            ' Rental-only columns (days, coefficient, start and end dates) are hidden unless the
            ' general configuration marks the company as a rental business. The same rule is
            ' repeated for the movements and pending delivery-note levels.
            If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                grdDetallesView.Columns("numCoeficiente").Visible = False
                grdDetallesView.Columns("numDiasAlq").Visible = False
                grdDetallesView.Columns("fecFechaFin").Visible = False
                grdDetallesView.Columns("fecFechaInicio").Visible = False
            End If
        End If

        'Llena Grid Movimientos con las Referencias de las Facturas
        sSQL = "SELECT Con" & sTablaFac & ".strNumFactura, Con" & sTablaFac & ".strReferencia, Con" & sTablaFac & ".strDescripcion, Con" & sTablaFac & ".numCdAlmacen, Con" & sTablaFac & ".numDto," &
            " Con" & sTablaFac & ".numCantidad, Con" & sTablaFac & ".numServidas, Con" & sTablaFac & ".numImporte, Con" & sTablaFac & "." & sNombrePrecio & ", Con" & sTablaFac & ".numDiasAlq," &
            "Con" & sTablaFac & ".numCoeficiente, Con" & sTablaFac & ".fecFechaInicio, Con" & sTablaFac & ".fecFechaFin, Movimientos.fecFecha, Movimientos." & sTablaCampoCdFac & ", " &
            "Movimientos.numCdRepresentante, Movimientos.numCdFormaPago FROM Con" & sTablaFac &
            " INNER JOIN " & sTablaFac & " AS Movimientos ON Con" & sTablaFac & ".strNumFactura = Movimientos.strNumFactura" &
            " WHERE (Year(Movimientos.fecFecha) = " & txtAño.EditValue & ")"

        objDesignerGrid.sDatosGridView = {
            {"Nº Factura", "strNumFactura", "95", "Texto"},
            {"Fecha", "fecFecha", "95", "Fecha"},
            {" ", "imgToolTip", "25", "Object"},
            {" ", "imgEvolRefe", "25", "Object"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "400", "Memo"},
            {"Cantidad", "numCantidad", "90", "Cantidad"},
            {"Precio", sNombrePrecio, "95", "Precio"},
            {"% Dto.", "numDto", "80", "Cantidad"},
            {"Importe", "numImporte", "95", "Importe"},
            {"Días Alquiler", "numDiasAlq", "60", "Entero"},
            {"Coeficiente", "numCoeficiente", "70", "Cantidad"},
            {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"},
            {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
            {"Código", sTablaCampoCdFac, "70", "Entero"},
            {"Comercial", "numCdRepresentante", "120", "Entero"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Almacen", "numCdAlmacen", "100", "Entero"}
        }
        ' drDetalles is reused for this level. The previous lines table is already held by
        ' myDataSet, so nothing is lost.
        drDetalles = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdMovimientosView, "Movimientos",
                                                     objDesignerGrid.sDatosGridView, "Articulos Facturados", "Movimientos", sSQL, False, False, False, False, False, Nothing)

        'Agrega Grid de Detalles
        myDataSet.Tables.Add(drDetalles)

        If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            grdMovimientosView.Columns("numCoeficiente").Visible = False
            grdMovimientosView.Columns("numDiasAlq").Visible = False
            grdMovimientosView.Columns("fecFechaFin").Visible = False
            grdMovimientosView.Columns("fecFechaInicio").Visible = False
        End If

        ' The code column is needed for the relation to the master row, but it is hidden because
        ' the parent row already shows it.
        grdMovimientosView.Columns(sTablaCampoCdFac).Visible = False

        'Almacenes
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Three lookups turn the warehouse, payment-method and representative codes on this level
        ' into readable names, each from its own table.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdMovimientosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'Formas de pagos
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdMovimientosView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        'Representantes
        sSQL = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdMovimientosView, "numCdRepresentante", "Código", 80, "strNombre", "Comercial", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)


        ' The numDto footer uses an average, not a sum, because summing discount percentages over
        ' many lines would give a meaningless figure. It is captioned "Total:" nonetheless.
        grdMovimientosView.Columns("numDto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "numDto", "Total: {0:n2}")})
        grdMovimientosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdMovimientosView.OptionsView.ShowFooter = True

        'Relaciona la Tabla Detalles con el Documento
        myDataSet.Relations.Add("Movimientos", myDataSet.Tables(drDataTable.TableName).Columns(sTablaCampoCdFac), myDataSet.Tables(drDetalles.TableName).Columns(sTablaCampoCdFac), False)

        'Llena Grid Albaranes
        sSQL = "SELECT Con" & sTablaAlb & ".strNumAlbaran, Con" & sTablaAlb & ".strReferencia, Con" & sTablaAlb & ".strDescripcion, Con" & sTablaAlb & ".numCdAlmacen, Con" & sTablaAlb & ".numDto," &
            " Con" & sTablaAlb & ".numCantidad, Con" & sTablaAlb & ".numServidas, Con" & sTablaAlb & ".numImporte, Con" & sTablaAlb & "." & sNombrePrecio & ", Con" & sTablaAlb & ".numDiasAlq," &
            "Con" & sTablaAlb & ".numCoeficiente, Con" & sTablaAlb & ".fecFechaInicio, Con" & sTablaAlb & ".fecFechaFin, Movimientos.fecFecha, Movimientos." & sTablaCampoCdFac & ", " &
            "Movimientos.numCdRepresentante, Movimientos.numCdFormaPago FROM Con" & sTablaAlb &
            " INNER JOIN " & sTablaAlb & " AS Movimientos ON Con" & sTablaAlb & ".strNumAlbaran = Movimientos.strNumAlbaran" &
            " WHERE (Year(Movimientos.fecFecha) = " & txtAño.EditValue & ") AND Con" & sTablaAlb & ".numCantidad<> Con" & sTablaAlb & ".numServidas"

        objDesignerGrid.sDatosGridView = {
            {"Nº Albarán", "strNumAlbaran", "95", "Texto"},
            {"Fecha", "fecFecha", "95", "Fecha"},
            {" ", "imgToolTip", "25", "Object"},
            {" ", "imgEvolRefe", "25", "Object"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "400", "Memo"},
            {"Cantidad", "numCantidad", "90", "Cantidad"},
            {"Facturadas", "numServidas", "90", "Cantidad"},
            {"Precio", sNombrePrecio, "95", "Precio"},
            {"% Dto.", "numDto", "80", "Cantidad"},
            {"Importe", "numImporte", "95", "Importe"},
            {"Días Alquiler", "numDiasAlq", "60", "Entero"},
            {"Coeficiente", "numCoeficiente", "70", "Cantidad"},
            {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"},
            {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
            {"Código", sTablaCampoCdFac, "70", "Entero"},
            {"Comercial", "numCdRepresentante", "120", "Entero"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Almacen", "numCdAlmacen", "100", "Entero"}
        }
        ' The result goes into drDetalles and is added to myDataSet right after, the same way as
        ' the movements level.
        drDetalles = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaranesView, "Albaranes Pendientes",
                                                     objDesignerGrid.sDatosGridView, "Articulos en Albaranes Pendientes de Facturar", "Con" & sTablaAlb, sSQL, False, False, False, False, False, Nothing)

        'Agrega Grid de Detalles
        myDataSet.Tables.Add(drDetalles)

        ' Hidden for the same reason as on the movements level: the code only serves the relation
        ' to the master row.
        grdAlbaranesView.Columns(sTablaCampoCdFac).Visible = False

        If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            grdAlbaranesView.Columns("numCoeficiente").Visible = False
            grdAlbaranesView.Columns("numDiasAlq").Visible = False
            grdAlbaranesView.Columns("fecFechaFin").Visible = False
            grdAlbaranesView.Columns("fecFechaInicio").Visible = False
        End If

        'Almacenes
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The same three name lookups as on the movements level, applied to the pending
        ' delivery-note lines.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbaranesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'Formas de pagos
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbaranesView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        'Representantes
        sSQL = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdAlbaranesView, "numCdRepresentante", "Código", 80, "strNombre", "Comercial", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)


        ' Footer for the pending lines: the average discount percentage and the sum of the
        ' amounts.
        grdAlbaranesView.Columns("numDto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "numDto", "Total: {0:n2}")})
        grdAlbaranesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdAlbaranesView.OptionsView.ShowFooter = True

        'Relaciona la Tabla Detalles con el Documento
        myDataSet.Relations.Add("Albaranes", myDataSet.Tables(drDataTable.TableName).Columns(sTablaCampoCdFac), myDataSet.Tables(drDetalles.TableName).Columns(sTablaCampoCdFac), False)

        ' The data source is set only after every table and relation is in myDataSet, so the grid
        ' can offer the related levels when it binds.
        grdAuxiliar.DataSource = drDataTable

        ' The search control and the side panel only make sense when the master view has rows, so
        ' both are hidden after an empty run.
        If grdCliProView.RowCount > 0 Then
            ctlBuscar.Visible = True
            PanelControl1.Visible = True
        Else
            ctlBuscar.Visible = False
            PanelControl1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Charts the yearly figures from the work table filled just before by DatosVentasCompras.
    ''' Summing its rows per month gives one bar per month across all parties.
    ''' </summary>
    Private Sub CargarGraficos(sTabla As String)
        Dim dt As DataTable, dr As DataRow
        Dim sSQL As String
        Dim Suma As Single
        Dim objSerie As DevExpress.XtraCharts.Series

        ' TotalMes is a form-level field, so it has to be zeroed here. Otherwise a second run, or
        ' a switch between sales and purchases, would add onto the previous chart's values.
        TotalMes(1) = 0 : TotalMes(1) = 0 : TotalMes(2) = 0 : TotalMes(3) = 0 : TotalMes(4) = 0 : TotalMes(5) = 0
        TotalMes(6) = 0 : TotalMes(7) = 0 : TotalMes(8) = 0 : TotalMes(9) = 0 : TotalMes(10) = 0 : TotalMes(11) = 0 : TotalMes(12) = 0
        ' Calcula vendido mensual
        sSQL = "SELECT nEnero, nFebrero, nMarzo, nAbril, nMayo, nJunio, nJulio, nAgosto, nSeptiembre, " &
            "nOctubre, nNoviembre, nDiciembre FROM " & sTabla

        dt = objFunciones.LlenarDataTable(sSQL)

        ' Each work row adds its month values to the running totals. Example: two parties with
        ' January 350 and 150 give TotalMes(1)=500.
        For Each dr In dt.Rows
            TotalMes(1) += dr("nEnero")
            TotalMes(2) += dr("nFebrero")
            TotalMes(3) += dr("nMarzo")
            TotalMes(4) += dr("nAbril")
            TotalMes(5) += dr("nMayo")
            TotalMes(6) += dr("nJunio")
            TotalMes(7) += dr("nJulio")
            TotalMes(8) += dr("nAgosto")
            TotalMes(9) += dr("nSeptiembre")
            TotalMes(10) += dr("nOctubre")
            TotalMes(11) += dr("nNoviembre")
            TotalMes(12) += dr("nDiciembre")
        Next

        ' The yearly grand total for the title is the sum of the twelve monthly totals, rounded to
        ' 2 decimals. It matches the sum of the master grid's nTotal column.
        Suma = TotalMes(1) + TotalMes(2) + TotalMes(3) + TotalMes(4) + TotalMes(5) + TotalMes(6) +
                TotalMes(7) + TotalMes(8) + TotalMes(9) + TotalMes(10) + TotalMes(11) + TotalMes(12)
        Suma = objFunciones.RedondearDec(Suma, 2)

        ' Clearing the series before adding a new one keeps the chart at exactly one bar series,
        ' so Series(0) below always refers to the series just created.
        ChartComVen.Series.Clear()

        objSerie = New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        ChartComVen.Series.Add(objSerie)
        ' Every month value is rounded to 2 decimals before it becomes a point labelled with the
        ' short month name.
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene", objFunciones.RedondearDec(TotalMes(1), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb", objFunciones.RedondearDec(TotalMes(2), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar", objFunciones.RedondearDec(TotalMes(3), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr", objFunciones.RedondearDec(TotalMes(4), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May", objFunciones.RedondearDec(TotalMes(5), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun", objFunciones.RedondearDec(TotalMes(6), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul", objFunciones.RedondearDec(TotalMes(7), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago", objFunciones.RedondearDec(TotalMes(8), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep", objFunciones.RedondearDec(TotalMes(9), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct", objFunciones.RedondearDec(TotalMes(10), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov", objFunciones.RedondearDec(TotalMes(11), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic", objFunciones.RedondearDec(TotalMes(12), 2)))
        ChartComVen.CrosshairOptions.ShowArgumentLabels = True
        ChartComVen.CrosshairOptions.ShowValueLabels = True
        ChartComVen.CrosshairOptions.ShowValueLine = True
        ChartComVen.Series(0).LabelsVisibility = True
        ' Titles(0) must already exist in the chart's design, because this line only changes its
        ' text.
        ChartComVen.Titles(0).Text = "Año: " & txtAño.EditValue & " Total Facturación: " & Suma
        ' Animation starts on data change, and Animate replays it once the new points are in
        ' place.
        ChartComVen.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        ChartComVen.Animate()
    End Sub

    ''' <summary>
    ''' Switches to sales mode and runs the statistic. The order matters: the colours must be set
    ''' before DatosVentasCompras runs, because later row-focus events read the lime-green colour to
    ''' know which mode is active.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVentas.ElementClick
        AbrirFrmEspere()

        ' Both buttons are disabled while the statistic runs so that a second click cannot start
        ' an overlapping run on the same work table. They are enabled again after
        ' DatosVentasCompras returns.
        nbVentas.Enabled = False
        nbCompras.Enabled = False

        ' Resets the inactive button's look. For the Calmness and Sharpness skin palettes,
        ' explicit colours are set so that the button stays readable on that palette.
        nbCompras.Appearance.BackColor = Color.Empty
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If

        ' The lime-green back colour both highlights the active button and serves as the mode flag
        ' checked in grdCliProView_FocusedRowChanged.
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White

        lblInfoDoc2.Text = "    ESTADÍSTICA DE VENTAS POR CLIENTES"

        ' Sales mode: client invoices and delivery notes, the Clientes table keyed by
        ' numCdCliente, the Ventas_Clientes work table, numPrecio as the price column and
        ' nIdConFacCliente as the line id.
        DatosVentasCompras("Ventas", "FacClientes", "AlbClientes", "numCdCliente", "Clientes", "Ventas_Clientes", "numCdCliente", "numPrecio", "nIdConFacCliente")

        nbVentas.Enabled = True
        nbCompras.Enabled = True

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' The purchases counterpart of nbVentas_ElementClick, with the roles of the two buttons
    ''' swapped.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCompras.ElementClick
        AbrirFrmEspere()

        nbVentas.Enabled = False
        nbCompras.Enabled = False

        nbVentas.Appearance.BackColor = Color.Empty
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.BackColor = Color.WhiteSmoke
            nbVentas.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.BackColor = Color.Transparent
            nbVentas.Appearance.ForeColor = Color.White
        End If

        nbCompras.Appearance.BackColor = Color.LimeGreen
        nbCompras.Appearance.ForeColor = Color.White

        lblInfoDoc2.Text = "    ESTADÍSTICA DE COMPRAS POR PROVEEDODRES"

        ' Purchases mode: supplier invoices and delivery notes, the Proveedores table keyed by
        ' numCdProveedor, the Compras_Proveedores work table, and numCdProvedor as the code column
        ' inside the invoice and work tables. numCoste takes the place of the price column.
        DatosVentasCompras("Compras", "FacProveedores", "AlbProveedores", "numCdProveedor", "Proveedores", "Compras_Proveedores", "numCdProvedor", "numCoste", "nIdConFacProve")

        nbVentas.Enabled = True
        nbCompras.Enabled = True

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Keeps the profitability control in step with the focused party. It also makes the side panel
    ''' visible again whenever a row gets focus.
    ''' </summary>
    Private Sub grdCliProView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdCliProView.FocusedRowChanged
        If Not PanelControl1.Visible Then PanelControl1.Visible = True

        ' The focused row's code is read from the column name used for the current mode:
        ' numCdCliente in sales and numCdProvedor in purchases, matching the code column passed to
        ' DatosVentasCompras. If neither button is lime green, nothing is loaded.
        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            CtlRentabilidad1.ComprasVentas(CLng(grdCliProView.GetFocusedRowCellValue("numCdCliente")), "Cliente")
        End If

        If nbCompras.Appearance.BackColor = Color.LimeGreen Then
            CtlRentabilidad1.ComprasVentas(CLng(grdCliProView.GetFocusedRowCellValue("numCdProvedor")), "Proveedor")
        End If
    End Sub

    ''' <summary>
    ''' Resets the year to the current one whenever the box leaves focus holding more than four
    ''' characters or a value below 2000. Example: 20245 and 1999 both become the current year; 2023
    ''' is kept.
    ''' </summary>
    Private Sub txtAño_LostFocus(sender As Object, e As EventArgs) Handles txtAño.LostFocus
        If Len(txtAño.EditValue) > 4 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue < 2000 Then txtAño.EditValue = Year(Now)
    End Sub
End Class
