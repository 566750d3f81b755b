' Loads the rows of the Modelo347 table into a banded grid and sets up how they are shown.
' CargarRegistros builds the query and passes it to CreaColumnsGrid. CreaColumnsGrid defines the
' columns, binds the data returned by the shared grid designer, adds currency sum footers to the
' quarterly and total columns, and shows or hides the grid and its action controls depending on
' whether any rows came back. The class-level flag bPrimeraVez is shared across calls, so the
' check-mark selection is attached only on the first load.
Partial Public Class frmMod347
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl101 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscar2 As DevExpress.XtraEditors.SearchControl

    Dim sGrupoDoc As String = "Factura de Ventas"

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Crear Grid"
#Region "CreaColumnsGrid"
    ''' <summary>
    ''' sTabla names the source table and lSql is the query whose rows fill the grid; it can be
    ''' called again to reload.
    ''' </summary>
    Private Sub CreaColumnsGrid(ByVal sTabla As String, ByVal lSql As String)

        Dim Instancia As New Funciones.DiseñoGrid
        With Instancia

            ' Each row gives a caption, a bound field name, a column width and a value kind, in
            ' that order. The field names must match the column names used further down.
            .sDatosGridView = {{"Id", "numId", "80", "Entero"},
                               {"Código", "numCodigo", "80", "Entero"},
                               {"E-mail", "strEmail", "250", "Texto"},
                               {"Nombre", "strNombre", "350", "Texto"},
                               {"C.I.F.", "strNif", "80", "Texto"},
                               {"C.P.", "strCodPos", "60", "Texto"},
            {"Población", "strPoblaci", "250", "Texto"},
            {"1º Trimestre", "num1Tr", "120", "Importe"},
            {"2º Trimestre", "num2Tr", "120", "Importe"},
            {"3º Trimestre", "num3Tr", "120", "Importe"},
            {"4º Trimestre", "num4Tr", "120", "Importe"},
            {"Importe Total", "numTotal", "120", "Importe"},
            {"Tipo", "strTipo", "80", "Texto"},
            {"Año", "strYear", "80", "Texto"}}

            ' bPrimeraVez is still False here on the first call, so the designer is told whether
            ' this is the first build.
            GridControl347.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl347, BandedGridView347, "Modelo 347", .sDatosGridView, "Listado de Modelo 347",
                               sTabla, lSql, False, bPrimeraVez, False, False, False, Nothing)

            ' The Id stays in the data source but is never shown to the user.
            BandedGridView347.Columns("numId").Visible = False

            ' Existing summaries are cleared first so that a reload does not stack a second sum
            ' item on each column.
            BandedGridView347.Columns("num1Tr").Summary.Clear()
            BandedGridView347.Columns("num2Tr").Summary.Clear()
            BandedGridView347.Columns("num3Tr").Summary.Clear()
            BandedGridView347.Columns("num4Tr").Summary.Clear()
            BandedGridView347.Columns("numTotal").Summary.Clear()

            ' The format "{0:c2}" shows each footer sum as currency with two decimals in the
            ' current culture.
            BandedGridView347.Columns("num1Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num1Tr", "{0:c2}")})
            BandedGridView347.Columns("num2Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num2Tr", "{0:c2}")})
            BandedGridView347.Columns("num3Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num3Tr", "{0:c2}")})
            BandedGridView347.Columns("num4Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num4Tr", "{0:c2}")})
            BandedGridView347.Columns("numTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c2}")})

            BandedGridView347.OptionsView.ShowFooter = True

            ' With no rows, the grid, the search box and the print, email, PDF, file and edit
            ' actions are hidden. When rows are present, they are all shown again.
            If BandedGridView347.RowCount = 0 Then
                GridControl347.Visible = False
                scBuscar.Visible = False
                nbImprimir.Visible = False
                nbEmail.Visible = False
                nbConvertirPDF.Visible = False
                cmdFichero.Visible = False
                lblInfoEmail.Visible = False
                nbEditarRejilla.Visible = False
                scBuscar.Visible = False
            Else
                GridControl347.Visible = True
                scBuscar.Visible = True
                nbImprimir.Visible = True
                nbEmail.Visible = True
                nbConvertirPDF.Visible = True
                cmdFichero.Visible = True
                lblInfoEmail.Visible = True
                nbEditarRejilla.Visible = True
                scBuscar.Visible = True
            End If

            ' The check-mark selection is created only while the flag is False. Setting it to True
            ' afterwards keeps later reloads from attaching a second one.
            If bPrimeraVez = False Then
                Dim chk As New Funciones.GridCheckMarksSelection(BandedGridView347)
            End If
            bPrimeraVez = True

        End With

    End Sub


#End Region
#End Region

#Region "CargarRegistros"
    Private Sub CargarRegistros()
        ' Rows come back ordered by code, and that is the order they appear in the grid.
        Dim lSql As String = "SELECT * FROM Modelo347 ORDER BY numCodigo"
        CreaColumnsGrid("Modelo347", lSql)
    End Sub
#End Region

End Class
