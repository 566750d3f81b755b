' Builds a per-operator yearly payroll summary grid with DevExpress: one row per operator, one
' currency column per month and a yearly total column. CrearColumnas drives everything. It takes
' the year, defines the DataTable and grid columns the first time only, fills the shared table
' through GetData, and then rebuilds the footer sums. GetData reads ServiciosAlqRuta_Nomina once
' for the distinct operator codes of the year and then once per operator, so the row count equals
' the number of distinct operators. Two event handlers restyle cells and paint the footer; the
' Load handler hands the grid to the shared search control.
Imports DevExpress.XtraEditors.Repository

Public Class ctlResumenAñoNominaHR
    ''' <summary>
    ''' Table shared by CrearColumnas and GetData and bound as the grid's DataSource. The same
    ''' instance is reused on every call, so its columns persist and only its rows are cleared and
    ''' refilled.
    ''' </summary>
    Private dt As DataTable = New DataTable()
    ''' <summary>
    ''' Starts False and is set True after the first CrearColumnas call. Later calls then skip
    ''' column creation, because adding a DataTable column whose name already exists throws a
    ''' DuplicateNameException.
    ''' </summary>
    Private bSoloColumnas As Boolean

    ''' <summary>
    ''' Hides the year editor and its label, leaving the year settable only through CrearColumnas.
    ''' </summary>
    Public Sub ApagarAño()
        seAño.Visible = False
        lblAño.Visible = False
    End Sub

    ''' <summary>
    ''' Entry point for loading the summary. It can be called repeatedly with different years: each
    ''' call rebinds the same table with fresh rows for nAño and replaces the footer summaries.
    ''' </summary>
    Public Sub CrearColumnas(ByVal nAño As Long)
        Dim RepositoryItemTextEdit As RepositoryItemTextEdit
        Dim GridColumn As DevExpress.XtraGrid.Columns.GridColumn

        ' Must come before GetData, which reads the year from seAño.EditValue rather than from
        ' nAño.
        seAño.EditValue = nAño

        Me.grdResumenView.OptionsView.RowAutoHeight = True
        Me.grdResumenView.OptionsView.ColumnAutoWidth = False
        Me.grdResumenView.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        ' The grid is unbound while the table is cleared and refilled, and it is rebound to the
        ' refilled table by the assignment after the column block.
        Me.grdResumen.DataSource = Nothing
        ' DataTable.Clear removes rows but keeps the columns, which is why the column block below
        ' must not run a second time.
        dt.Clear()
        If bSoloColumnas = False Then
            ' Column order matters: GetData adds rows positionally as name, year, January through
            ' December, then the total. Inserting, removing or reordering a column here requires
            ' the same change in the Rows.Add call in GetData.
            dt.Columns.Add("sNombre", GetType(System.String))
            GridColumn = grdResumenView.Columns.AddVisible("sNombre")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("sNombre").Caption = "Operario"
            Me.grdResumenView.Columns("sNombre").Width = 250

            dt.Columns.Add("Año", GetType(System.Int32))
            GridColumn = grdResumenView.Columns.AddVisible("Año")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Año").Caption = "Año"
            Me.grdResumenView.Columns("Año").Width = 100

            ' A single editor instance is shared by all twelve month columns and the total column,
            ' so changing its mask changes the display of all of them.
            RepositoryItemTextEdit = New RepositoryItemTextEdit()
            RepositoryItemTextEdit.Name = "RepositoryItemTextEdit"
            RepositoryItemTextEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            RepositoryItemTextEdit.Mask.UseMaskAsDisplayFormat = True
            ' The string concatenation yields "c2", a numeric mask shown as currency with two
            ' decimals, also used for display because UseMaskAsDisplayFormat is set.
            RepositoryItemTextEdit.Mask.EditMask = "c" & 2

            dt.Columns.Add("Enero", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Enero")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Enero").Caption = "Enero"
            Me.grdResumenView.Columns("Enero").Width = 100
            Me.grdResumenView.Columns("Enero").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Febrero", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Febrero")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Febrero").Caption = "Febrero"
            Me.grdResumenView.Columns("Febrero").Width = 100
            Me.grdResumenView.Columns("Febrero").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Marzo", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Marzo")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Marzo").Caption = "Marzo"
            Me.grdResumenView.Columns("Marzo").Width = 100
            Me.grdResumenView.Columns("Marzo").ColumnEdit = RepositoryItemTextEdit

            dt.Columns.Add("Abril", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Abril")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Abril").Caption = "Abril"
            Me.grdResumenView.Columns("Abril").Width = 100
            Me.grdResumenView.Columns("Abril").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Mayo", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Mayo")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Mayo").Caption = "Mayo"
            Me.grdResumenView.Columns("Mayo").Width = 100
            Me.grdResumenView.Columns("Mayo").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Junio", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Junio")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Junio").Caption = "Junio"
            Me.grdResumenView.Columns("Junio").Width = 100
            Me.grdResumenView.Columns("Junio").ColumnEdit = RepositoryItemTextEdit

            dt.Columns.Add("Julio", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Julio")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Julio").Caption = "Julio"
            Me.grdResumenView.Columns("Julio").Width = 100
            Me.grdResumenView.Columns("Julio").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Agosto", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Agosto")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Agosto").Caption = "Agosto"
            Me.grdResumenView.Columns("Agosto").Width = 100
            Me.grdResumenView.Columns("Agosto").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Septiembre", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Septiembre")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Septiembre").Caption = "Septiembre"
            Me.grdResumenView.Columns("Septiembre").Width = 100
            Me.grdResumenView.Columns("Septiembre").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Octubre", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Octubre")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Octubre").Caption = "Octubre"
            Me.grdResumenView.Columns("Octubre").Width = 100
            Me.grdResumenView.Columns("Octubre").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Noviembre", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Noviembre")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Noviembre").Caption = "Noviembre"
            Me.grdResumenView.Columns("Noviembre").Width = 100
            Me.grdResumenView.Columns("Noviembre").ColumnEdit = RepositoryItemTextEdit
            dt.Columns.Add("Diciembre", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("Diciembre")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("Diciembre").Caption = "Diciembre"
            Me.grdResumenView.Columns("Diciembre").Width = 100
            Me.grdResumenView.Columns("Diciembre").ColumnEdit = RepositoryItemTextEdit

            ' Holds the sum of every recognised month amount for the operator, computed in GetData
            ' rather than by the grid.
            dt.Columns.Add("TotalAño", GetType(System.Single))
            GridColumn = grdResumenView.Columns.AddVisible("TotalAño")
            GridColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Me.grdResumenView.Columns.Add(GridColumn)
            Me.grdResumenView.Columns("TotalAño").Caption = "Total Año"
            Me.grdResumenView.Columns("TotalAño").Width = 150
            Me.grdResumenView.Columns("TotalAño").ColumnEdit = RepositoryItemTextEdit

        End If
        ' Set before binding, so even if GetData fails the columns are not recreated on the next
        ' call.
        bSoloColumnas = True
        Me.grdResumen.DataSource = GetData()

        ' Summaries are cleared before being added again. Otherwise each call to CrearColumnas
        ' would stack another Sum item on every column.
        grdResumenView.Columns("Enero").Summary.Clear()
        grdResumenView.Columns("Febrero").Summary.Clear()
        grdResumenView.Columns("Marzo").Summary.Clear()
        grdResumenView.Columns("Abril").Summary.Clear()
        grdResumenView.Columns("Mayo").Summary.Clear()
        grdResumenView.Columns("Junio").Summary.Clear()
        grdResumenView.Columns("Julio").Summary.Clear()
        grdResumenView.Columns("Agosto").Summary.Clear()
        grdResumenView.Columns("Septiembre").Summary.Clear()
        grdResumenView.Columns("Octubre").Summary.Clear()
        grdResumenView.Columns("Noviembre").Summary.Clear()
        grdResumenView.Columns("Diciembre").Summary.Clear()
        grdResumenView.Columns("TotalAño").Summary.Clear()

        ' Each footer item sums its column over the bound rows and formats the result as currency
        ' with two decimals. For example, two operators with 1000 and 250.5 in Enero show their
        ' combined sum in the Enero footer.
        grdResumenView.Columns("Enero").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Enero", "{0:c2}")})
        grdResumenView.Columns("Febrero").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Febrero", "{0:c2}")})
        grdResumenView.Columns("Marzo").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Marzo", "{0:c2}")})
        grdResumenView.Columns("Abril").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Abril", "{0:c2}")})
        grdResumenView.Columns("Mayo").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Mayo", "{0:c2}")})
        grdResumenView.Columns("Junio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Junio", "{0:c2}")})
        grdResumenView.Columns("Julio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Julio", "{0:c2}")})
        grdResumenView.Columns("Agosto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Agosto", "{0:c2}")})
        grdResumenView.Columns("Septiembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Septiembre", "{0:c2}")})
        grdResumenView.Columns("Octubre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Octubre", "{0:c2}")})
        grdResumenView.Columns("Noviembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Noviembre", "{0:c2}")})
        grdResumenView.Columns("Diciembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Diciembre", "{0:c2}")})
        grdResumenView.Columns("TotalAño").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalAño", "{0:c2}")})
        ' Without the footer turned on, the sum items above are computed but never shown.
        Me.grdResumenView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Styles cells by the column's data type. True Boolean cells get a green background, and
    ''' numeric cells hide zeros and show negatives in red.
    ''' </summary>
    Private Sub grdResumenView_RowCellStyle(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdResumenView.RowCellStyle
        Dim type As Type = e.Column.ColumnType

        If type = GetType(System.Boolean) Then
            If e.CellValue = True Then e.Appearance.BackColor = Color.MediumSeaGreen
        ElseIf type = GetType(System.Single) OrElse type = GetType(System.Decimal) OrElse type = GetType(System.Int32) OrElse type = GetType(System.Double) Then
            ' Always true for the numeric types reached here, so execution continues into the null
            ' check.
            If e.Column.ColumnType <> GetType(System.String) Then
                If (Not IsDBNull(e.CellValue)) Then
                    ' Zero amounts are hidden by painting the text in the background colour, so
                    ' empty months read as blank instead of 0,00.
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If
                    If e.CellValue < 0 Then
                        ' With the Sharpness skin palette active, the background is also forced to
                        ' white alongside the red text. With any other palette, only the text
                        ' colour changes.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the grid, its view, this control's name and scBuscar to the shared search helper once
    ''' the control loads.
    ''' </summary>
    Private Sub ctlResumenAñoNominaHR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objBuscarGrid.InicializaControlBuscar(grdResumen, grdResumenView, Me.Name, scBuscar, False)
    End Sub

    ''' <summary>
    ''' Custom-paints every footer cell and then marks the event handled so the grid's default
    ''' footer drawing is skipped.
    ''' </summary>
    Private Sub grdResumenView_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles grdResumenView.CustomDrawFooterCell
        Dim cellHeight As Integer = CType(e, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs).Bounds.Height
        Dim backBrush As Brush = e.Cache.GetGradientBrush(e.Bounds, Color.FloralWhite, Color.LemonChiffon, Drawing2D.LinearGradientMode.Vertical)
        Dim r As Rectangle = e.Bounds
        ' The raised border is drawn on the full bounds first. The rectangle is then shrunk by 1
        ' pixel on each side so the gradient fill leaves the border visible.
        ControlPaint.DrawBorder3D(e.Graphics, r, Border3DStyle.RaisedInner)
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(backBrush, r)
        ' A further 2-pixel horizontal inset keeps the summary text from touching the border.
        r.Inflate(-2, 0)
        ' Same rule as the cells: a zero sum is drawn in the background colour so the footer
        ' appears empty.
        If e.Column.SummaryItem.SummaryValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
        e.Appearance.DrawString(e.Cache, e.Info.DisplayText, r)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Fills the shared table for the year in seAño and returns it. It relies on CrearColumnas
    ''' having created the columns and cleared old rows beforehand. The local dt holds each query
    ''' result, while Me.dt receives the output rows.
    ''' </summary>
    Private Function GetData() As DataTable
        Dim SQL As String
        Dim dt As DataTable

        Dim dtD As DataTable
        Dim drD As DataRow

        Dim dr As DataRow
        Dim dDE As Single, dFE As Single, dMA As Single, dAB As Single, dMY As Single, dJN As Single, dJL As Single, dAG As Single, dSEP As Single, dOCT As Single, dNOV As Single, dDIC As Single, dTAño As Single

        ' The year is converted with CLng before being concatenated into the SQL. Each distinct
        ' operator code for the year produces exactly one output row.
        SQL = "SELECT DISTINCT numCdOperario FROM ServiciosAlqRuta_Nomina WHERE numAño=" & CLng(Me.seAño.EditValue) & " ORDER BY numCdOperario"
        dtD = objFunciones.LlenarDataTable(SQL)

        If dtD.Rows.Count > 0 Then
            drD = dtD.Rows(0)
            For Each drD In dtD.Rows
                ' Rows are ordered by month number, so the month slots are filled in calendar
                ' order for each operator.
                SQL = "SELECT numAño, strNombreMes, numImporteMes, numCdOperario, strNomOperario FROM dbo.ServiciosAlqRuta_Nomina
                             WHERE (numCdOperario = " & CLng(drD("numCdOperario")) & ") AND (numAño = " & CLng(Me.seAño.EditValue) & ") ORDER BY numMes, numCdOperario"

                dt = objFunciones.LlenarDataTable(SQL)
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    For Each dr In dt.Rows
                        ' Maps the upper-case Spanish month name to its slot and adds the amount
                        ' to the yearly total. A name matching no case is skipped entirely and
                        ' counts toward neither a month nor the total. If a month appears twice,
                        ' the slot keeps the last amount but the total adds both: ENERO 100 then
                        ' ENERO 50 gives dDE = 50 and dTAño = 150.
                        Select Case dr("strNombreMes")
                            Case "ENERO"
                                dDE = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "FEBRERO"
                                dFE = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "MARZO"
                                dMA = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "ABRIL"
                                dAB = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "MAYO"
                                dMY = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "JUNIO"
                                dJN = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "JULIO"
                                dJL = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "AGOSTO"
                                dAG = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "SEPTIEMBRE"
                                dSEP = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "OCTUBRE"
                                dOCT = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "NOVIEMBRE"
                                dNOV = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                            Case "DICIEMBRE"
                                dDIC = dr("numImporteMes")
                                dTAño = dTAño + dr("numImporteMes")
                        End Select
                    Next dr
                End If

                ' The operator name and year come from dr, which after the loop is the last row
                ' read. The arguments must stay in the same order as the columns defined in
                ' CrearColumnas. Amounts are stored as Single, matching the column types.
                Me.dt.Rows.Add(dr("strNomOperario"), dr("numAño"), dDE, dFE, dMA, dAB, dMY, dJN, dJL, dAG, dSEP, dOCT, dNOV, dDIC, dTAño)

                ' The accumulators are reset after each operator. Otherwise one operator's months
                ' and total would carry into the next operator's row, for example 1200 + 900
                ' showing as the second operator's total.
                dDE = 0 : dFE = 0 : dMA = 0 : dAB = 0 : dMY = 0 : dJN = 0 : dJL = 0 : dAG = 0 : dSEP = 0 : dOCT = 0 : dNOV = 0 : dDIC = 0 : dTAño = 0
            Next drD
        End If

        ' Returns the field table rather than the local, so the grid binds to the same instance
        ' that CrearColumnas cleared.
        GetData = Me.dt
    End Function
End Class
