' Builds a per-year billing summary for customers or suppliers and lets the user drill into the
' invoices behind any yearly amount. Clicking the sales or purchases navigation element empties
' the shared FacturacionPorAños table and refills it with one row per customer or supplier,
' holding a total for each year from the From spinner to the To spinner. It then sums those years
' into numTotal and rebinds the upper grid through CreaColumnsGrid. The sCliPro field records
' which side was loaded last, and the cell-click handler reads it to choose the invoice tables for
' the lower grid. Year columns exist only for 2010 through 2040, so the spinner handlers clamp the
' range to those bounds and the loading code shows only the columns inside the chosen range.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmFacturacionPorAños
    ''' <summary>
    ''' Flag handed to CrearColumnasGrid when the summary grid is built; this class only reads it
    ''' and never assigns it.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' Holds "CLIENTES" after the sales element is clicked and "PROVEEDORES" after purchases. The
    ''' row-click handler uses it to choose the invoice and address tables, and treats any value
    ''' other than "CLIENTES" as suppliers, including the empty starting value.
    ''' </summary>
    Dim sCliPro As String
    ''' <summary>
    ''' Flag handed to CrearColumnasGrid for the invoice grid; it is False on the first drill-down
    ''' and True on every drill-down after that.
    ''' </summary>
    Dim bPrimera As Boolean

    Private Sub frmFacturacionPorAños_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' Both grids get a clsEventosBANDEDGRID helper. The shared clsColorearRejilla variable
        ' ends up holding the one created for the invoice grid.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacturacionView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacturasView, False)


        ' Attaches the search controls scBuscarFactu and scBuscarAños to the invoice grid and the
        ' yearly grid, keyed by this form's name.
        Call objBuscarGrid.InicializaControlBuscar(grdFacturas, grdFacturasView, Me.Name, scBuscarFactu, False)
        Call objBuscarGrid.InicializaControlBuscar2(grdFacturacion, grdFacturacionView, Me.Name, scBuscarAños, False)

        ' Fills the series lookup. The chosen series is later excluded from both the yearly totals
        ' and the invoice drill-down.
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")

        ' Both spinners start at the current year, so the first load covers a single year unless
        ' the user widens the range.
        spDeAño.EditValue = Year(Now())
        spAaño.EditValue = Year(Now())
        ' The yearly grid is read-only, so a click on a cell only raises RowCellClick for the
        ' drill-down and never opens an editor.
        grdFacturacionView.OptionsBehavior.Editable = False

    End Sub

    ''' <summary>
    ''' Loads the customer side. It sets sCliPro before calling Ventas so later drill-downs query
    ''' customer invoices, and shows the waiting form around the rebuild. It then paints this
    ''' element green and resets the purchases element to match the active palette.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        sCliPro = "CLIENTES"
        Call AbrirFrmEspere()
        Call Ventas()
        ' Only the "Calmness" and "Sharpness" palettes reset the other element's colours; with any
        ' other palette the purchases element keeps whatever colours it had.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Mirror of the sales handler for suppliers: it sets sCliPro to "PROVEEDORES", runs Compras
    ''' and moves the green highlight onto the purchases element.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        sCliPro = "PROVEEDORES"
        Call AbrirFrmEspere()
        Call Compras()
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
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Rebuilds FacturacionPorAños from customer invoices. The table is emptied first, so its rows
    ''' reflect only the latest load. Each year in the range then runs one grouped query. A customer
    ''' already seen in an earlier year has a row, so only that year's column is updated.
    ''' </summary>
    Sub Ventas()
        Dim sSql As String
        sSql = "DELETE FROM FacturacionPorAños"
        objFunciones.ExecuteSql(sSql)
        Dim DatosCliente As DataTable
        Dim Cliente As DataRow
        Dim bIntroducido As Boolean
        Dim campo, sSerie As String
        ' The selected series is excluded, since the condition is <> and not =. Quotes are doubled
        ' so a series text containing an apostrophe stays inside the SQL literal. With no series
        ' chosen, sSerie stays Nothing and concatenates as an empty string.
        If slueSerie.Text <> "" Then sSerie = " AND FacClientes.strSerie<>'" & Replace(slueSerie.Text, "'", "''") & "'"
        ' The loop is inclusive at both ends. If the From year is later than the To year, the body
        ' never runs and the table stays empty. i is a Decimal, and "n" & i yields names such as
        ' n2023 for whole-number years.
        For i As Decimal = spDeAño.Value To spAaño.Value
            ' One query per year sums numTotalImporte per customer for invoices dated in year i.
            ' For example, i = 2023 yields WHERE (YEAR(FacClientes.fecFecha) = '2023').
            sSql = "SELECT FacClientes.numCdCliente, SUM(FacClientes.numTotalImporte) AS TOTALIMPORTE FROM FacClientes " &
                "WHERE (YEAR(FacClientes.fecFecha) = '" & i & "') " & sSerie &
                " GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"
            DatosCliente = objFunciones.LlenarDataTable(sSql)
            If DatosCliente.Rows.Count > 0 Then
                Cliente = DatosCliente.Rows.Item(0)

                For Each Cliente In DatosCliente.Rows
                    ' Looks this customer's code up in FacturacionPorAños.numCodigo. A False
                    ' result sends the row to the insert branch; anything else goes to the update
                    ' branch.
                    bIntroducido = objFunciones.Vinculo("FacturacionPorAños", "numCodigo", "numCodigo", Cliente.Item("numCdCliente"), 0, 3, "")
                    If bIntroducido = False Then
                        ' This is the first year in which the customer appears, so a full row is
                        ' inserted with the amount in column n<i> and zero in every other year
                        ' column.
                        AñadirRegistro(Cliente.Item("numCdCliente"), Cliente.Item("TOTALIMPORTE"), i, "Clientes", "numCdCliente")
                    Else
                        ' The customer already has a row from an earlier year of the loop, so only
                        ' column n<i> is set, e.g. UPDATE FacturacionPorAños SET n2024=<amount>
                        ' WHERE numCodigo=15.
                        sSql = "UPDATE FacturacionPorAños SET n" & i & "=" & objFunciones.PuntosXComas(Cliente.Item("TOTALIMPORTE"), False) & " WHERE numCodigo=" & Cliente.Item("numCdCliente")
                        objFunciones.ExecuteSql(sSql)
                    End If
                Next
            End If
            ' Builds the sum expression over the range, with "+" between terms but none after the
            ' last one. For 2022 to 2024, campo becomes "n2022+n2023+n2024".
            campo = campo & "n" & i
            If i < spAaño.Value Then campo = campo & "+"

        Next
        ' An empty range leaves campo empty, so numTotal is set to 0 instead of producing an
        ' UPDATE with nothing after the equals sign.
        If campo = "" Then campo = "0"
        ' A single UPDATE with no WHERE recalculates numTotal for every row as the sum of the
        ' loaded years. This overwrites the single-year amount written by AñadirRegistro.
        sSql = "UPDATE FacturacionPorAños SET numTotal=" & campo
        objFunciones.ExecuteSql(sSql)

        ' The grid is rebound only after all inserts and updates have run, so it shows the
        ' finished totals.
        Call CargarRegistros()

    End Sub
    ''' <summary>
    ''' Same rebuild as Ventas, but over supplier invoices in FacProveedores grouped by
    ''' numCdProvedor. Rows go through the same insert-or-update choice and end with the same
    ''' numTotal recalculation.
    ''' </summary>
    Sub Compras()
        Dim sSql As String
        sSql = "DELETE FROM FacturacionPorAños"
        objFunciones.ExecuteSql(sSql)
        Dim DatosProveedor As DataTable
        Dim Proveedor As DataRow
        Dim bIntroducido As Boolean
        Dim campo, sSerie As String
        ' Same series exclusion as the customer side, here on FacProveedores.strSerie.
        If slueSerie.Text <> "" Then sSerie = " AND FacProveedores.strSerie<>'" & Replace(slueSerie.Text, "'", "''") & "'"
        For i As Decimal = spDeAño.Value To spAaño.Value
            sSql = "SELECT FacProveedores.numCdProvedor, SUM(FacProveedores.numTotalImporte) AS TOTALIMPORTE FROM FacProveedores " &
                "WHERE (YEAR(FacProveedores.fecFecha) = '" & i & "') " & sSerie &
                " GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"
            DatosProveedor = objFunciones.LlenarDataTable(sSql)
            If DatosProveedor.Rows.Count > 0 Then
                Proveedor = DatosProveedor.Rows.Item(0)

                For Each Proveedor In DatosProveedor.Rows
                    ' The supplier code from the invoice table is matched against
                    ' FacturacionPorAños.numCodigo; a False result leads to the insert below.
                    bIntroducido = objFunciones.Vinculo("FacturacionPorAños", "numCodigo", "numCodigo", Proveedor.Item("numCdProvedor"), 0, 3, "")
                    If bIntroducido = False Then
                        ' Passes "Proveedores" and "numCdProveedor" as the table and key column
                        ' AñadirRegistro uses to fetch the supplier's name.
                        AñadirRegistro(Proveedor.Item("numCdProvedor"), Proveedor.Item("TOTALIMPORTE"), i, "Proveedores", "numCdProveedor")
                    Else
                        sSql = "UPDATE FacturacionPorAños SET n" & i & "=" & objFunciones.PuntosXComas(Proveedor.Item("TOTALIMPORTE"), False) & " WHERE numCodigo=" & Proveedor.Item("numCdProvedor")
                        objFunciones.ExecuteSql(sSql)
                    End If
                Next
            End If
            ' Same "n2022+n2023+..." expression as in Ventas, built once per year whether or not
            ' that year returned rows.
            campo = campo & "n" & i
            If i < spAaño.Value Then campo = campo & "+"

        Next
        If campo = "" Then campo = "0"
        sSql = "UPDATE FacturacionPorAños SET numTotal=" & campo
        objFunciones.ExecuteSql(sSql)

        Call CargarRegistros()

    End Sub
    ''' <summary>
    ''' Reads the whole table, ordered by code, into the summary grid. CreaColumnsGrid hides all 31
    ''' year columns, and this loop shows only those inside the range; for 2022 to 2024, n2022,
    ''' n2023 and n2024 stay visible. A year outside 2010–2040 has no column, and the spinner clamps
    ''' keep the range within those bounds.
    ''' </summary>
    Private Sub CargarRegistros()
        Dim sSql As String
        sSql = "SELECT * FROM FacturacionPorAños ORDER BY numCodigo"
        Call CreaColumnsGrid(sSql)
        For i As Decimal = spDeAño.Value To spAaño.Value
            grdFacturacionView.Columns("n" & i).Visible = True
        Next
    End Sub
    ''' <summary>
    ''' Inserts one row for a customer or supplier not yet in FacturacionPorAños. The column list
    ''' always covers every year column from n2010 to n2040, so the INSERT does not depend on the
    ''' selected range.
    ''' </summary>
    Private Sub AñadirRegistro(ByVal nCodCliPro As Integer, ByVal nImporte As Double, ByVal nAño As Integer, ByVal sTablaCliPro As String, ByVal sNombreCampo As String)
        Dim sSql, sCampos, sValores As String
        Dim sNomCliPro As String
        'nombres de los campos para el insert
        sCampos = "numCodigo"
        ' sValores is a String, so assigning the Integer code stores its digits as the first
        ' value.
        sValores = nCodCliPro

        sCampos = sCampos & ",strNombre"
        ' The name is fetched from sTablaCliPro by matching sNombreCampo to the code.
        ' CaracterNoValido processes it before it is placed between quotes.
        sNomCliPro = objFunciones.Vinculo(sTablaCliPro, "strNombre", sNombreCampo, nCodCliPro, 0, 1, "")
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sNomCliPro) & "'"

        ' Covers 31 year columns, and only the one equal to nAño receives the amount. For nAño =
        ' 2023, the values read ...,0,<amount>,0,... with the amount in n2023. A year outside
        ' 2010–2040 leaves every year column at 0.
        For i = 2010 To 2040
            sCampos = sCampos & ",n" & i
            If i = nAño Then
                sValores = sValores & "," & objFunciones.PuntosXComas(nImporte, False)
            Else
                sValores = sValores & ",0"
            End If
        Next

        sCampos = sCampos & ",numTotal"
        ' numTotal starts as this single amount. The caller's final UPDATE replaces it with the
        ' sum over the range.
        sValores = sValores & "," & objFunciones.PuntosXComas(nImporte, False)

        sSql = "INSERT INTO FacturacionPorAños (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Describes the 34 summary columns and lets objDesignerGridBand build the grid from lSql. Each
    ''' row of DatosColumnas holds caption, field name, width and a type keyword (Entero, Texto,
    ''' Importe). Rows 2 to 32 map years 2010 to 2040 (row = year − 2008), and row 33 is the total.
    ''' Adding a year means enlarging the ReDim, adding a row here, and matching the table columns
    ''' and the loops in AñadirRegistro, CreaColumnsGrid and CustomDrawCell.
    ''' </summary>
    Private Sub CreaColumnsGrid(ByVal lSql As String)
        Dim DatosDevuelve As System.Data.DataTable

        'variables para crear las columnas de la tabla según la consulta
        Dim DatosColumnas(,) As String
        Dim DiseñoGrid As Funciones.DiseñoGrid

        DiseñoGrid = New Funciones.DiseñoGrid

        ' VB array bounds are inclusive, so this gives 34 rows (0–33) by 4 fields (0–3).
        ReDim DatosColumnas(33, 3)
        DatosColumnas(0, 0) = "Codigo"
        DatosColumnas(0, 1) = "numCodigo"
        DatosColumnas(0, 2) = "80"
        DatosColumnas(0, 3) = "Entero"
        DatosColumnas(1, 0) = "Nombre"
        DatosColumnas(1, 1) = "strNombre"
        DatosColumnas(1, 2) = "350"
        DatosColumnas(1, 3) = "Texto"

        DatosColumnas(2, 0) = "2010"
        DatosColumnas(2, 1) = "n2010"
        DatosColumnas(2, 2) = "100"
        DatosColumnas(2, 3) = "Importe"
        DatosColumnas(3, 0) = "2011"
        DatosColumnas(3, 1) = "n2011"
        DatosColumnas(3, 2) = "100"
        DatosColumnas(3, 3) = "Importe"
        DatosColumnas(4, 0) = "2012"
        DatosColumnas(4, 1) = "n2012"
        DatosColumnas(4, 2) = "100"
        DatosColumnas(4, 3) = "Importe"
        DatosColumnas(5, 0) = "2013"
        DatosColumnas(5, 1) = "n2013"
        DatosColumnas(5, 2) = "100"
        DatosColumnas(5, 3) = "Importe"
        DatosColumnas(6, 0) = "2014"
        DatosColumnas(6, 1) = "n2014"
        DatosColumnas(6, 2) = "100"
        DatosColumnas(6, 3) = "Importe"
        DatosColumnas(7, 0) = "2015"
        DatosColumnas(7, 1) = "n2015"
        DatosColumnas(7, 2) = "100"
        DatosColumnas(7, 3) = "Importe"
        DatosColumnas(8, 0) = "2016"
        DatosColumnas(8, 1) = "n2016"
        DatosColumnas(8, 2) = "100"
        DatosColumnas(8, 3) = "Importe"
        DatosColumnas(9, 0) = "2017"
        DatosColumnas(9, 1) = "n2017"
        DatosColumnas(9, 2) = "100"
        DatosColumnas(9, 3) = "Importe"
        DatosColumnas(10, 0) = "2018"
        DatosColumnas(10, 1) = "n2018"
        DatosColumnas(10, 2) = "100"
        DatosColumnas(10, 3) = "Importe"
        DatosColumnas(11, 0) = "2019"
        DatosColumnas(11, 1) = "n2019"
        DatosColumnas(11, 2) = "100"
        DatosColumnas(11, 3) = "Importe"
        DatosColumnas(12, 0) = "2020"
        DatosColumnas(12, 1) = "n2020"
        DatosColumnas(12, 2) = "100"
        DatosColumnas(12, 3) = "Importe"
        DatosColumnas(13, 0) = "2021"
        DatosColumnas(13, 1) = "n2021"
        DatosColumnas(13, 2) = "100"
        DatosColumnas(13, 3) = "Importe"
        DatosColumnas(14, 0) = "2022"
        DatosColumnas(14, 1) = "n2022"
        DatosColumnas(14, 2) = "100"
        DatosColumnas(14, 3) = "Importe"
        DatosColumnas(15, 0) = "2023"
        DatosColumnas(15, 1) = "n2023"
        DatosColumnas(15, 2) = "100"
        DatosColumnas(15, 3) = "Importe"
        DatosColumnas(16, 0) = "2024"
        DatosColumnas(16, 1) = "n2024"
        DatosColumnas(16, 2) = "100"
        DatosColumnas(16, 3) = "Importe"
        DatosColumnas(17, 0) = "2025"
        DatosColumnas(17, 1) = "n2025"
        DatosColumnas(17, 2) = "100"
        DatosColumnas(17, 3) = "Importe"
        DatosColumnas(18, 0) = "2026"
        DatosColumnas(18, 1) = "n2026"
        DatosColumnas(18, 2) = "100"
        DatosColumnas(18, 3) = "Importe"

        DatosColumnas(19, 0) = "2027"
        DatosColumnas(19, 1) = "n2027"
        DatosColumnas(19, 2) = "100"
        DatosColumnas(19, 3) = "Importe"
        DatosColumnas(20, 0) = "2028"
        DatosColumnas(20, 1) = "n2028"
        DatosColumnas(20, 2) = "100"
        DatosColumnas(20, 3) = "Importe"
        DatosColumnas(21, 0) = "2029"
        DatosColumnas(21, 1) = "n2029"
        DatosColumnas(21, 2) = "100"
        DatosColumnas(21, 3) = "Importe"
        DatosColumnas(22, 0) = "2030"
        DatosColumnas(22, 1) = "n2030"
        DatosColumnas(22, 2) = "100"
        DatosColumnas(22, 3) = "Importe"
        DatosColumnas(23, 0) = "2031"
        DatosColumnas(23, 1) = "n2031"
        DatosColumnas(23, 2) = "100"
        DatosColumnas(23, 3) = "Importe"
        DatosColumnas(24, 0) = "2032"
        DatosColumnas(24, 1) = "n2032"
        DatosColumnas(24, 2) = "100"
        DatosColumnas(24, 3) = "Importe"
        DatosColumnas(25, 0) = "2033"
        DatosColumnas(25, 1) = "n2033"
        DatosColumnas(25, 2) = "100"
        DatosColumnas(25, 3) = "Importe"
        DatosColumnas(26, 0) = "2034"
        DatosColumnas(26, 1) = "n2034"
        DatosColumnas(26, 2) = "100"
        DatosColumnas(26, 3) = "Importe"
        DatosColumnas(27, 0) = "2035"
        DatosColumnas(27, 1) = "n2035"
        DatosColumnas(27, 2) = "100"
        DatosColumnas(27, 3) = "Importe"

        DatosColumnas(28, 0) = "2036"
        DatosColumnas(28, 1) = "n2036"
        DatosColumnas(28, 2) = "100"
        DatosColumnas(28, 3) = "Importe"
        DatosColumnas(29, 0) = "2037"
        DatosColumnas(29, 1) = "n2037"
        DatosColumnas(29, 2) = "100"
        DatosColumnas(29, 3) = "Importe"
        DatosColumnas(30, 0) = "2038"
        DatosColumnas(30, 1) = "n2038"
        DatosColumnas(30, 2) = "100"
        DatosColumnas(30, 3) = "Importe"
        DatosColumnas(31, 0) = "2039"
        DatosColumnas(31, 1) = "n2039"
        DatosColumnas(31, 2) = "100"
        DatosColumnas(31, 3) = "Importe"
        DatosColumnas(32, 0) = "2040"
        DatosColumnas(32, 1) = "n2040"
        DatosColumnas(32, 2) = "100"
        DatosColumnas(32, 3) = "Importe"
        DatosColumnas(33, 0) = "Total"
        DatosColumnas(33, 1) = "numTotal"
        DatosColumnas(33, 2) = "100"
        DatosColumnas(33, 3) = "Importe"



        ' Builds the banded columns, runs lSql and returns the resulting DataTable, which then
        ' becomes the grid's data source.
        DatosDevuelve = objDesignerGridBand.CrearColumnasGrid(grdFacturacion, grdFacturacionView, "Listado de Facturacion", DatosColumnas, "Listado de Facturacion", "FacturacionPorAños", lSql, False, bPrimeraVez, False, False, False, Nothing)
        grdFacturacion.DataSource = DatosDevuelve
        ' Every year column starts hidden, and CargarRegistros then re-shows only the selected
        ' range.
        For i = 2010 To 2040
            grdFacturacionView.Columns("n" & i).Visible = False
        Next
        ' Restores the saved column layout after the visibility changes.
        Call objBuscarGrid.CargaConfiguracionPosicionColGrid(grdFacturacion, grdFacturacionView)
        grdFacturacion.Visible = True
    End Sub

#Region " GridView "
    ''' <summary>
    ''' Drill-down: clicking a year cell lists that customer's or supplier's invoices for that year
    ''' in the lower grid. Clicks on the code, name or total columns are ignored because they do not
    ''' belong to a single year.
    ''' </summary>
    Private Sub BandedGridView1_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles grdFacturacionView.RowCellClick
        Dim sTitulo, sSql, sFecIni, sFecFin As String
        Dim sTablaFactuCliPro, sDomiFactuCliPro, sNomCliPro, sCampoCli, sCodDom As String
        Dim sCampo As String = e.Column.FieldName
        If e.Column.FieldName = "strNombre" Or e.Column.FieldName = "numCodigo" Or e.Column.FieldName = "numTotal" Then Exit Sub
        Dim sSerie As String
        If slueSerie.Text <> "" Then sSerie = " AND strSerie<>'" & Replace(slueSerie.Text, "'", "''") & "'"
        ' Turns the field name into the year by deleting every "n", so "n2023" becomes "2023".
        ' Only year columns reach this point, so nothing else is stripped.
        sCampo = Replace(sCampo, "n", "")

        ' Picks the invoice table, its code and name columns, and the address table joined through
        ' its id column, based on the side loaded last.
        If sCliPro = "CLIENTES" Then
            sCampoCli = "numCdCliente"
            sNomCliPro = "strNomCliente"
            sTablaFactuCliPro = "FacClientes"
            sDomiFactuCliPro = "DomEnvioClien"
            sCodDom = "numIdDomEnvio"
        Else
            sCampoCli = "numCdProvedor"
            sNomCliPro = "strNomProve"
            sTablaFactuCliPro = "FacProveedores"
            sDomiFactuCliPro = "DomRecoProv"
            sCodDom = "numIdDomReco"
        End If
        ' Day-first date literals spanning the whole year, e.g. 01/01/2023 to 31/12/2023. Both
        ' ends are included through >= and <=.
        sFecIni = "01/01/" & sCampo
        sFecFin = "31/12/" & sCampo

        ' The title joins the row's name with the year and serves as the invoice grid's caption
        ' and title.
        sTitulo = grdFacturacionView.GetRowCellValue(e.RowHandle, "strNombre") & " -  Listado de Facturas del Año: " & sCampo
        ' The inner join with the address table brings in its strNombre, which is shown as
        ' "Concejalía"; invoices with no matching address row are left out. The code comes from
        ' the clicked row's numCodigo, and the same series exclusion as the yearly totals applies.
        sSql = "SELECT " & sTablaFactuCliPro & ".strNumFactura, " & sTablaFactuCliPro & ".fecFecha, " & sTablaFactuCliPro & ".strSuDocumento, " &
                sTablaFactuCliPro & ".memNotas, " & sTablaFactuCliPro & ".strObserva, " & sTablaFactuCliPro & ".strInfo, " &
                sTablaFactuCliPro & "." & sCampoCli & ", " & sTablaFactuCliPro & "." & sNomCliPro & ", " &
                sTablaFactuCliPro & ".strNifCif, " & sTablaFactuCliPro & ".numTotalImporte, " &
                sTablaFactuCliPro & ".numTotalIva, " & sTablaFactuCliPro & ".numTotalFactura, " &
                sDomiFactuCliPro & ".strNombre FROM " & sTablaFactuCliPro & " INNER JOIN " &
                sDomiFactuCliPro & " ON " & sTablaFactuCliPro & "." & sCodDom & " = " &
                sDomiFactuCliPro & "." & sCodDom & " WHERE " & sTablaFactuCliPro & ".fecFecha>='" & sFecIni & "' AND " &
                sTablaFactuCliPro & ".fecFecha <='" & sFecFin & "' 
                AND " & sTablaFactuCliPro & "." & sCampoCli & "=" & grdFacturacionView.GetRowCellValue(e.RowHandle, "numCodigo") & sSerie & " ORDER BY " & sTablaFactuCliPro & ".strNumFactura"
        Dim DiseñoGrid As Funciones.DiseñoGrid
        DiseñoGrid = New Funciones.DiseñoGrid

        ' Twelve column descriptions (0–11) in the same caption/field/width/type layout as
        ' CreaColumnsGrid. Row 7 uses the name column chosen above, so it follows the customer or
        ' supplier side.
        ReDim DiseñoGrid.sDatosGridView(11, 3)
        DiseñoGrid.sDatosGridView(0, 0) = "Nº Factura"
        DiseñoGrid.sDatosGridView(0, 1) = "strNumFactura"
        DiseñoGrid.sDatosGridView(0, 2) = "100"
        DiseñoGrid.sDatosGridView(0, 3) = "Texto"
        DiseñoGrid.sDatosGridView(1, 0) = "Su Nº Documento"
        DiseñoGrid.sDatosGridView(1, 1) = "strSuDocumento"
        DiseñoGrid.sDatosGridView(1, 2) = "140"
        DiseñoGrid.sDatosGridView(1, 3) = "Texto"
        DiseñoGrid.sDatosGridView(2, 0) = "F. Factura"
        DiseñoGrid.sDatosGridView(2, 1) = "fecFecha"
        DiseñoGrid.sDatosGridView(2, 2) = "100"
        DiseñoGrid.sDatosGridView(2, 3) = "Fecha"
        DiseñoGrid.sDatosGridView(3, 0) = "Base Imponible"
        DiseñoGrid.sDatosGridView(3, 1) = "numTotalImporte"
        DiseñoGrid.sDatosGridView(3, 2) = "120"
        DiseñoGrid.sDatosGridView(3, 3) = "Importe"
        DiseñoGrid.sDatosGridView(4, 0) = "I.V.A."
        DiseñoGrid.sDatosGridView(4, 1) = "numTotalIva"
        DiseñoGrid.sDatosGridView(4, 2) = "100"
        DiseñoGrid.sDatosGridView(4, 3) = "Importe"
        DiseñoGrid.sDatosGridView(5, 0) = "Importe Total"
        DiseñoGrid.sDatosGridView(5, 1) = "numTotalFactura"
        DiseñoGrid.sDatosGridView(5, 2) = "120"
        DiseñoGrid.sDatosGridView(5, 3) = "Importe"
        DiseñoGrid.sDatosGridView(6, 0) = "Evento"
        DiseñoGrid.sDatosGridView(6, 1) = "strObserva"
        DiseñoGrid.sDatosGridView(6, 2) = "300"
        DiseñoGrid.sDatosGridView(6, 3) = "Memo"
        DiseñoGrid.sDatosGridView(7, 0) = "Nombre"
        DiseñoGrid.sDatosGridView(7, 1) = sNomCliPro
        DiseñoGrid.sDatosGridView(7, 2) = "300"
        DiseñoGrid.sDatosGridView(7, 3) = "Memo"
        DiseñoGrid.sDatosGridView(8, 0) = "Concejalía"
        DiseñoGrid.sDatosGridView(8, 1) = "strNombre"
        DiseñoGrid.sDatosGridView(8, 2) = "300"
        DiseñoGrid.sDatosGridView(8, 3) = "Memo"
        DiseñoGrid.sDatosGridView(9, 0) = "Notas"
        DiseñoGrid.sDatosGridView(9, 1) = "memNotas"
        DiseñoGrid.sDatosGridView(9, 2) = "300"
        DiseñoGrid.sDatosGridView(9, 3) = "Memo"
        DiseñoGrid.sDatosGridView(10, 0) = "Información"
        DiseñoGrid.sDatosGridView(10, 1) = "strInfo"
        DiseñoGrid.sDatosGridView(10, 2) = "300"
        DiseñoGrid.sDatosGridView(10, 3) = "Memo"
        DiseñoGrid.sDatosGridView(11, 0) = "C.I.F."
        DiseñoGrid.sDatosGridView(11, 1) = "strNifCif"
        DiseñoGrid.sDatosGridView(11, 2) = "100"
        DiseñoGrid.sDatosGridView(11, 3) = "Texto"
        Dim DatosFacturas As System.Data.DataTable
        ' Builds the invoice grid from sSql against the chosen invoice table and returns the rows
        ' to bind.
        DatosFacturas = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, sTitulo, DiseñoGrid.sDatosGridView, sTitulo, sTablaFactuCliPro, sSql, False, bPrimera, False, False, False, Nothing)
        grdFacturas.DataSource = DatosFacturas
        grdFacturasView.OptionsView.ShowViewCaption = True
        ' Footer sums for the base amount and the invoice total, formatted as currency with two
        ' decimals.
        grdFacturasView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdFacturasView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdFacturasView.OptionsView.ShowFooter = True
        ' The invoice panel is hidden when the clicked year has no matching invoices and shown
        ' otherwise.
        If grdFacturasView.RowCount = 0 Then
            PanelFacturas.Visible = False
        Else
            PanelFacturas.Visible = True
        End If

        ' Every later drill-down passes True to CrearColumnasGrid.
        bPrimera = True
    End Sub
#End Region

    ''' <summary>
    ''' Marks year cells holding a non-zero amount with an icon in the top-left corner, pointing to
    ''' the cells that lead to a drill-down. Zero cells and all other columns are left to the grid's
    ''' normal drawing. The 31 blocks differ only in the field name, n2010 to n2040.
    ''' </summary>
    Private Sub grdFacturacionView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdFacturacionView.CustomDrawCell
        ' Rows with this special handle are skipped before any cell value is converted.
        If e.RowHandle = -2147483647 Then Exit Sub
        If e.Column.FieldName = "n2010" Then
            ' The value is converted through its string form. For a non-zero amount, the standard
            ' cell is drawn first and then the 16×16 image is painted one pixel in from the cell's
            ' corner.
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2011" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2012" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2013" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2014" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2015" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2016" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2017" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2018" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2019" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2020" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2021" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2022" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2023" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2024" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2025" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2026" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2027" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2028" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2029" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2030" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2031" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2032" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2033" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2034" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2035" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2036" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2037" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2038" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2039" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
        If e.Column.FieldName = "n2040" Then
            If CDbl(e.CellValue.ToString) <> 0 Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Caps the To year at 2040, the last year column in the table and grid.
    ''' </summary>
    Private Sub spAaño_TextChanged(sender As Object, e As EventArgs) Handles spAaño.TextChanged
        If spAaño.EditValue > 2040 Then spAaño.EditValue = 2040
    End Sub

    ''' <summary>
    ''' Raises the From year to at least 2010, the first year column in the table and grid.
    ''' </summary>
    Private Sub spDeAño_TextChanged(sender As Object, e As EventArgs) Handles spDeAño.TextChanged
        If spDeAño.EditValue < 2010 Then spDeAño.EditValue = 2010
    End Sub

End Class
