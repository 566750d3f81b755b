' Fills the company-status form's pending-maturity views: a chart of outstanding collections and
' payments per month of the chosen year, and a grid listing pending customer or supplier
' maturities. VtosPendientes queries VtosClientes and VtosProveedores grouped by month and plots
' each into its own chart series. The Ventas and Compras navigation elements rebuild the shared
' GridControl1/BandedGridView1 from one of those tables joined to SituacionEmp. All three paths
' read the year from txtAño and an optional receipt-series filter built from the first character
' of slueSerie. The header painter restyles editable columns of that banded view, and the graphics
' toggle collapses or expands the layout that holds the chart.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Menu
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraPrinting.Shape.Native
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds two twelve-point series, one for customers (Series 0) and one for suppliers (Series
    ''' 1), and writes the yearly totals into the chart title. iNumMeses is indexed by month number
    ''' 1 to 12, and index 0 is never written. The array is reused for both tables, so it must be
    ''' zeroed between the two passes.
    ''' </summary>
    Private Sub VtosPendientes()
        Dim strSQL As String
        Dim iNumMeses(12) As Single
        Dim sCobros, sPagos As Single
        Dim iMes, iCont As Integer
        Dim sWHere As String
        Dim myTable As DataTable
        Dim myRow As DataRow

        ' A year of 0 is replaced by the current calendar year before it is used in the queries
        ' and shown in the title.
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now())

        ' Only the first character of the chosen series is used, with a single quote doubled for
        ' SQL; a series value "B01" gives AND LEFT(strNumRecibo,1)='B'. When no series is chosen
        ' sWHere stays Nothing, which concatenates as an empty string, so no filter is added.
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" Then sWHere = " AND LEFT(strNumRecibo,1)='" & Replace(Strings.Left(slueSerie.EditValue, 1), "'", "''") & "'"

        ' Returns one row per month that has a non-zero pending amount; months with nothing
        ' pending return no row and keep 0 in the array.
        strSQL = "SELECT DATEPART(mm, fecFechaVto) AS Mes, SUM(numPendienteVto) AS numPendienteVto FROM VtosClientes" & " WHERE (YEAR(fecFechaVto) = " & Val(objFunciones.QuitarNulo(txtAño.EditValue)) & ") AND (numPendienteVto <> 0) " & sWHere & " GROUP BY DATEPART(mm, fecFechaVto) ORDER BY mes "
        myTable = objFunciones.LlenarDataTable(strSQL)

        sCobros = 0
        ' Accumulates per-month amounts and the yearly total in the same loop; rows (3, 120.5) and
        ' (7, 80) give iNumMeses(3)=120.5, iNumMeses(7)=80 and sCobros=200.5.
        For Each myRow In myTable.Rows
            iMes = myRow("Mes")
            iNumMeses(iMes) = iNumMeses(iMes) + objFunciones.QuitarNuloN(myRow("numPendienteVto"))
            sCobros = sCobros + objFunciones.QuitarNuloN(myRow("numPendienteVto"))

        Next

        ' Points are added in calendar order with fixed Spanish month labels, one per month even
        ' when its value is 0, so both series share the same twelve arguments.
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene", {objFunciones.RedondearDec(iNumMeses(1), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb", {objFunciones.RedondearDec(iNumMeses(2), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar", {objFunciones.RedondearDec(iNumMeses(3), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr", {objFunciones.RedondearDec(iNumMeses(4), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May", {objFunciones.RedondearDec(iNumMeses(5), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun", {objFunciones.RedondearDec(iNumMeses(6), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul", {objFunciones.RedondearDec(iNumMeses(7), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago", {objFunciones.RedondearDec(iNumMeses(8), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep", {objFunciones.RedondearDec(iNumMeses(9), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct", {objFunciones.RedondearDec(iNumMeses(10), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov", {objFunciones.RedondearDec(iNumMeses(11), 2)}))
        ChartVtos.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic", {objFunciones.RedondearDec(iNumMeses(12), 2)}))

        ' Reset before the supplier pass; without it, customer amounts would be added into the
        ' supplier series.
        For iCont = 1 To 12
            iNumMeses(iCont) = 0
        Next

        ' Uses the same monthly grouping and series filter as the customer query, against the
        ' supplier maturity table.
        strSQL = "SELECT DATEPART(mm, fecFechaVto) AS Mes, SUM(numPendienteVto) AS numPendienteVto FROM VtosProveedores" & " WHERE (YEAR(fecFechaVto) = " & Val(objFunciones.QuitarNulo(txtAño.EditValue)) & ") AND (numPendienteVto <> 0) " & sWHere & " GROUP BY DATEPART(mm, fecFechaVto) ORDER BY mes "
        myTable = objFunciones.LlenarDataTable(strSQL)

        sPagos = 0
        For Each myRow In myTable.Rows
            iMes = myRow("Mes")
            iNumMeses(iMes) = iNumMeses(iMes) + objFunciones.QuitarNuloN(myRow("numPendienteVto"))
            sPagos = sPagos + objFunciones.QuitarNuloN(myRow("numPendienteVto"))

        Next

        ' Supplier points go to the second series under the same month arguments, so each month
        ' shows the customer and supplier values side by side.
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene", {objFunciones.RedondearDec(iNumMeses(1), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb", {objFunciones.RedondearDec(iNumMeses(2), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar", {objFunciones.RedondearDec(iNumMeses(3), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr", {objFunciones.RedondearDec(iNumMeses(4), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May", {objFunciones.RedondearDec(iNumMeses(5), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun", {objFunciones.RedondearDec(iNumMeses(6), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul", {objFunciones.RedondearDec(iNumMeses(7), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago", {objFunciones.RedondearDec(iNumMeses(8), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep", {objFunciones.RedondearDec(iNumMeses(9), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct", {objFunciones.RedondearDec(iNumMeses(10), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov", {objFunciones.RedondearDec(iNumMeses(11), 2)}))
        ChartVtos.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic", {objFunciones.RedondearDec(iNumMeses(12), 2)}))

        ' The crosshair shows the argument, the value and the value line; point labels are
        ' switched on only for the customer series.
        ChartVtos.CrosshairOptions.ShowArgumentLabels = True
        ChartVtos.CrosshairOptions.ShowValueLabels = True
        ChartVtos.CrosshairOptions.ShowValueLine = True
        ChartVtos.Series(0).LabelsVisibility = DefaultBoolean.True
        ' The title totals are sums of the unrounded monthly values, rounded once to two decimals,
        ' so they can differ by a cent from adding the twelve rounded points.
        ChartVtos.Titles(0).Text = "Pendientes Año: " & txtAño.EditValue & "   Cobros: " & objFunciones.RedondearDec(sCobros, 2) & "   Pagos: " & objFunciones.RedondearDec(sPagos, 2)
        ' Animation is requested only after the data and the title are in place.
        ChartVtos.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnLoad
        ChartVtos.Animate()
    End Sub

    ''' <summary>
    ''' The group caption doubles as the state flag. A click while it reads "Ocultar Gráficos"
    ''' shrinks LayoutControl1 to a height of 24, and the next click restores 211. Changing either
    ''' caption text breaks the toggle.
    ''' </summary>
    Private Sub lcgGraficos_Click(sender As Object, e As EventArgs) Handles lcgGraficos.Click
        If lcgGraficos.Text = "Ocultar Gráficos" Then
            lcgGraficos.Text = "Mostrar Gráficos"
            LayoutControl1.Height = 24
        Else
            lcgGraficos.Text = "Ocultar Gráficos"
            LayoutControl1.Height = 211
        End If
    End Sub

    ''' <summary>
    ''' The Ventas element reloads the grid with pending customer maturities.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        Ventas()
    End Sub

    ''' <summary>
    ''' Rebuilds the shared banded grid for customers. It highlights the Ventas element, rebuilds
    ''' the columns from the query and attaches lookups for payment method and bank account. It then
    ''' groups the rows by customer name and adds a pending total for each group.
    ''' nbCompras_ElementClick repeats the same sequence for suppliers, so a change here usually has
    ''' to be mirrored there.
    ''' </summary>
    Private Sub Ventas()
        Dim VarGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim strSQL, sWhere As String
        Dim Datos As New DataSet
        Dim dtb As DataTable
        Dim objDesignerGrid As New Funciones.DiseñoGrid
        Dim itemGroup As DevExpress.XtraGrid.GridGroupSummaryItem

        ' Applies the same first-character series filter as VtosPendientes.
        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" Then sWhere = " AND LEFT(strNumRecibo,1)='" & Replace(Strings.Left(slueSerie.EditValue, 1), "'", "''") & "'"

        ' Both elements stay disabled while the grid is rebuilt and are enabled again at the end
        ' of the method.
        nbVentas.Enabled = False
        nbCompras.Enabled = False

        ' Resets the other element to the palette's normal colours; under palettes other than
        ' Calmness and Sharpness it keeps whatever colours it already had.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If

        ' LimeGreen marks the active list whatever the palette.
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White

        ' Lists only rows whose customer code appears in SituacionEmp with strTipo 'Ventas',
        ' limited to the year in txtAño and to non-zero pending amounts. Val returns 0 for
        ' non-numeric year text, which gives YEAR(...) = 0.
        strSQL = "SELECT DATEPART(mm, VtosClientes.fecFechaVto) AS Mes, VtosClientes.strNumRecibo, VtosClientes.numImporteVto, VtosClientes.fecFechaVto, " & _
                 "VtosClientes.numPendienteVto, VtosClientes.strNumFactura, VtosClientes.fecFechaFactura, VtosClientes.numCdFormaPago, " & _
                 "VtosClientes.numCdCtaBancaria, VtosClientes.numCdCliente, VtosClientes.strNombre " & _
                 "FROM SituacionEmp INNER JOIN VtosClientes ON SituacionEmp.numCodigo = VtosClientes.numCdCliente WHERE " & vbCrLf & _
                 "         (YEAR(VtosClientes.fecFechaVto) = " & Val(objFunciones.QuitarNulo(txtAño.EditValue)) & ") AND SituacionEmp.strTipo = 'Ventas' AND VtosClientes.numPendienteVto<>0 " & sWhere

        With objDesignerGrid
            ' Each entry holds a caption, a source field, a width and a format kind; the field
            ' names are columns of the SELECT above.
            .sDatosGridView = {{"Nº Recibo", "strNumRecibo", "120", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "120", "Fecha"}, {"Importe", "numImporteVto", "95", "Importe"}, {"Imp. Pendiente", "numPendienteVto", "110", "Importe"}, {"Nº Factura", "strNumFactura", "120", "Texto"}, {"F. Factura", "fecFechaFactura", "100", "Fecha"}, {"Forma de Pago", "numCdFormaPago", "300", "Entero"}, {"Banco ID", "numCdCtaBancaria", "200", "Entero"}, {"Código", "numCdCliente", "90", "Entero"}, {"Cliente", "strNombre", "400", "Texto"}}
        End With
        ' CrearColumnasGrid receives the column definitions and the query and returns the
        ' DataTable that is bound next; the title passed in includes the year.
        dtb = objDesignerGridBand.CrearColumnasGrid(GridControl1, BandedGridView1, "Listado de Vencimientos Pendientes de Cobro a Clientes del Año: " & txtAño.EditValue, objDesignerGrid.sDatosGridView, "Estado Empresa", "SituacionEmp", strSQL, False, False, False, False, False, Nothing)

        GridControl1.DataSource = dtb
        BandedGridView1.OptionsView.ShowViewCaption = False

        strSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Receives the lookup query, its key and display fields, and numCdFormaPago as the grid
        ' column it is tied to.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.BandedGridView1, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        strSQL = "SELECT numID, strIBAN FROM BancosClientes "
        ' Ties the bank-account column to customer bank records by numID, with strIBAN as the
        ' display field.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.BandedGridView1, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

        BandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

        ' The second argument of ClearAndAddRange is the group count, so the single sort on
        ' strNombre also groups the rows by customer name, one group per customer.
        VarGridView = GridControl1.FocusedView
        VarGridView.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() _
                                              {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(BandedGridView1.Columns("strNombre"), DevExpress.Data.ColumnSortOrder.Ascending)}, 1)

        BandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

        ' Adds a sum of numPendienteVto for each customer group, formatted as currency with two
        ' decimals and shown in that column's group footer, which VisibleAlways keeps on screen.
        itemGroup = New DevExpress.XtraGrid.GridGroupSummaryItem()
        itemGroup.FieldName = "numPendienteVto"
        itemGroup.SummaryType = DevExpress.Data.SummaryItemType.Sum
        itemGroup.DisplayFormat = "{0:c2}"
        itemGroup.ShowInGroupColumnFooter = BandedGridView1.Columns("numPendienteVto")
        BandedGridView1.GroupSummary.Add(itemGroup)

        nbVentas.Enabled = True
        nbCompras.Enabled = True
    End Sub

    ''' <summary>
    ''' Supplier counterpart of Ventas: the same steps run against VtosProveedores, SituacionEmp
    ''' rows of type 'Compras' and BancosProveedores, with Compras highlighted and Ventas reset.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        Dim VarGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim strSQL, sWhere As String
        Dim Datos As New DataSet
        Dim dtb As DataTable
        Dim objDesignerGrid As New Funciones.DiseñoGrid
        Dim itemGroup As DevExpress.XtraGrid.GridGroupSummaryItem

        If objFunciones.QuitarNulo(slueSerie.EditValue) <> "" Then sWhere = " AND LEFT(strNumRecibo,1)='" & Replace(Strings.Left(slueSerie.EditValue, 1), "'", "''") & "'"

        nbVentas.Enabled = False
        nbCompras.Enabled = False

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

        ' The join key here is numCdProveedor, and the code column in the grid definition below
        ' uses numCdProveedor to match.
        strSQL = "SELECT DATEPART(mm, VtosProveedores.fecFechaVto) AS Mes, VtosProveedores.strNumRecibo, VtosProveedores.numImporteVto, VtosProveedores.fecFechaVto, " & _
                 "VtosProveedores.numPendienteVto, VtosProveedores.strNumFactura, VtosProveedores.fecFechaFactura, VtosProveedores.numCdFormaPago, " & _
                 "VtosProveedores.numCdCtaBancaria, VtosProveedores.numCdProveedor, VtosProveedores.strNombre " & _
                 "FROM SituacionEmp INNER JOIN VtosProveedores ON SituacionEmp.numCodigo = VtosProveedores.numCdProveedor WHERE " & _
                 " (YEAR(VtosProveedores.fecFechaVto) = " & Val(objFunciones.QuitarNulo(txtAño.EditValue)) & ") AND SituacionEmp.strTipo = 'Compras' AND VtosProveedores.numPendienteVto<>0 " & sWhere

        With objDesignerGrid
            .sDatosGridView = {{"Nº Recibo", "strNumRecibo", "120", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "120", "Fecha"}, {"Importe", "numImporteVto", "95", "Importe"}, {"Importe Pendiente", "numPendienteVto", "95", "Importe"}, {"Nº Factura", "strNumFactura", "120", "Texto"}, {"Fecha Factura", "fecFechaFactura", "95", "Fecha"}, {"Forma de Pago", "numCdFormaPago", "300", "Entero"}, {"Banco ID", "numCdCtaBancaria", "200", "Entero"}, {"Código", "numCdProveedor", "90", "Entero"}, {"Proveedor", "strNombre", "400", "Texto"}}
        End With
        dtb = objDesignerGridBand.CrearColumnasGrid(GridControl1, BandedGridView1, "Listado de Vencimientos Pendientes de Pago a Proveedores del Año: " & txtAño.EditValue, objDesignerGrid.sDatosGridView, "Estado Empresa", "SituacionEmp", strSQL, False, False, False, False, False, Nothing)

        GridControl1.DataSource = dtb
        BandedGridView1.OptionsView.ShowViewCaption = False

        strSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.BandedGridView1, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' Bank lookups use the supplier bank table, so numCdCtaBancaria resolves against supplier
        ' IBANs.
        strSQL = "SELECT numID, strIBAN FROM BancosProveedores "
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.BandedGridView1, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

        BandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

        ' The group count of 1 groups the rows by supplier name.
        VarGridView = GridControl1.FocusedView
        VarGridView.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() _
                                              {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(BandedGridView1.Columns("strNombre"), DevExpress.Data.ColumnSortOrder.Ascending)}, 1)

        BandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

        itemGroup = New DevExpress.XtraGrid.GridGroupSummaryItem()
        itemGroup.FieldName = "numPendienteVto"
        itemGroup.SummaryType = DevExpress.Data.SummaryItemType.Sum
        itemGroup.DisplayFormat = "{0:c2}"
        itemGroup.ShowInGroupColumnFooter = BandedGridView1.Columns("numPendienteVto")
        BandedGridView1.GroupSummary.Add(itemGroup)

        nbVentas.Enabled = True
        nbCompras.Enabled = True
    End Sub

    ''' <summary>
    ''' Custom-paints the headers of columns a user can edit in an editable view: palette-specific
    ''' gold colours, a gold border, a vertical gradient fill, then the caption and inner elements.
    ''' It marks the event handled so the default header is not painted over it. Headers that fail
    ''' the test get transparent backgrounds and default painting.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return

        ' And evaluates both sides here; the column must allow editing and the view must be
        ' editable for the custom path to run.
        If e.Column.OptionsColumn.AllowEdit And BandedGridView1.OptionsBehavior.Editable = True Then

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold
                e.Column.AppearanceHeader.BackColor2 = Color.Gold
                e.Column.AppearanceHeader.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod
                e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod
                e.Column.AppearanceHeader.ForeColor = Color.White
            End If

            ' PaintAppearance refers to the column's own header appearance object, so the gradient
            ' mode set here stays on the column.
            Dim PaintAppearance As DevExpress.Utils.AppearanceObject = e.Column.AppearanceHeader
            PaintAppearance.GradientMode = LinearGradientMode.Vertical
            Dim ColumnBrush As Brush
            Dim RectBounds As Rectangle = DirectCast(e, CustomDrawEventArgs).Bounds
            ' The border is drawn on the full bounds first, and the fill below is inset by one
            ' pixel on each side so it does not cover it; bounds 0,0,100,20 become 1,1,98,18.
            ControlPaint.DrawBorder(DirectCast(e, CustomDrawEventArgs).Graphics, DirectCast(e, CustomDrawEventArgs).Bounds, Color.Gold, ButtonBorderStyle.Solid)
            ColumnBrush = DirectCast(e, CustomDrawEventArgs).Cache.GetGradientBrush(RectBounds, PaintAppearance.BackColor, PaintAppearance.BackColor2, PaintAppearance.GradientMode)
            RectBounds.Inflate(-1, -1)
            DirectCast(e, CustomDrawEventArgs).Graphics.FillRectangle(ColumnBrush, RectBounds)
            ' The caption is drawn with e.Appearance into the caption rectangle, and the visible
            ' inner elements are painted next so they still appear once default drawing is
            ' suppressed.
            e.Appearance.DrawString(DirectCast(e, CustomDrawEventArgs).Cache, e.Info.Caption, e.Info.CaptionRect)

            For Each de As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If de.Visible Then DevExpress.Utils.Drawing.ObjectPainter.DrawObject(DirectCast(e, CustomDrawEventArgs).Cache, de.ElementPainter, de.ElementInfo)
            Next

            ' Without Handled the grid would paint its default header over the custom drawing.
            DirectCast(e, CustomDrawEventArgs).Handled = True
        Else
            ' Clears colours that may have been set while the column or the view was editable.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

End Class
