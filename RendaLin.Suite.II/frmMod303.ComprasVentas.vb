' Builds the yearly Modelo 303 purchase or sales invoice list for the year typed in txtAño.
' Compras and Ventas first run the four quarter routines, then set sInfo and pass a table name and
' query to CreaColumnsGrid. CreaColumnsGrid binds the results to GridFacV, groups the rows by
' series and adds sums for each group and for the whole grid. sInfo is shared state: it must be
' set before CreaColumnsGrid runs, because the grid caption is read from it.
Imports System.Math
Imports System.ComponentModel

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports Funciones
Imports Auxiliares
Imports Informes
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Layout

Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Pressing Enter in the year box moves the focus straight to the VAT total box.
    ''' </summary>
    Private Sub cbrYear_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtAño.KeyDown
        If e.KeyCode = Keys.Return Then txtTotalIva.Focus()
    End Sub

    Private Sub CreaColumnsGrid(ByVal sTabla As String, ByVal lSql As String, ByVal sNomClienteCampo As String, ByVal sNombreCdClipro As String)
        Dim DGV As New DiseñoGrid
        ' Each row of the column spec holds a caption, a field name, a width in pixels and a type
        ' name. The code and name fields come from the parameters, so one layout serves both the
        ' supplier table and the customer table.
        DGV.sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"}, {"Serie", "strSerie", "70", "Texto"}, {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
                              {"F. Factura", "fecFecha", "100", "Fecha"},
                              {"Base Imponible", "numTotalImporte", "120", "Importe"}, {"I.V.A.", "numTotalIva", "100", "Importe"}, {"R.E.", "numTotalRe", "95", "Importe"}, {"Importe Total", "numTotalFactura", "120", "Importe"},
                              {"Código", sNombreCdClipro, "95", "Entero"},
                              {"Nombre", sNomClienteCampo, "400", "Memo"},
                              {"C.I.F.", "strNifCif", "100", "Texto"},
                              {"% I.V.A.", "numTpcIva", "80", "Porcentaje"}}
        ' The "Modelo 303 - " caption is built from sInfo at this point, so callers assign sInfo
        ' first.
        GridFacV.DataSource = objDesignerGridBand.CrearColumnasGrid(GridFacV, GridViewFacV, "Modelo 303 - " & sInfo, DGV.sDatosGridView, "Modelo 303 - " & sInfo, sTabla, lSql, False, False, False, False, False, Nothing)
        GridViewFacV.OptionsView.ShowViewCaption = True
        ' The column sums and group sums are cleared before new ones are added. This leaves only
        ' the sums added below, whatever was set on the view before.
        GridViewFacV.Columns("numTotalImporte").Summary.Clear()
        GridViewFacV.Columns("numTotalIva").Summary.Clear()
        GridViewFacV.Columns("numTotalRe").Summary.Clear()
        GridViewFacV.Columns("numTotalFactura").Summary.Clear()
        GridViewFacV.GroupSummary.Clear()

        ' Rows are grouped by series. Each amount column then gets a group sum shown as currency
        ' with two decimals, using the current culture.
        objFunciones.CrearGrupoGRID(GridFacV, GridViewFacV, "strSerie", True, 1)
        objFunciones.CrearSumatorioGrupoGRID(GridFacV, GridViewFacV, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridFacV, GridViewFacV, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridFacV, GridViewFacV, "numTotalRe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridFacV, GridViewFacV, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        ' These footer sums give totals for the whole year across all series, and ShowFooter makes
        ' them visible.
        GridViewFacV.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        GridViewFacV.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        GridViewFacV.Columns("numTotalRe").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalRe", "{0:c2}")})
        GridViewFacV.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        GridViewFacV.OptionsView.ShowFooter = True

        ' The groups start expanded, so each invoice is visible without opening its series.
        GridViewFacV.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' The quarter routines run before the grid is built. The year list is only loaded after them.
    ''' </summary>
    Private Sub Compras()
        Trimestre1()
        Trimestre2()
        Trimestre3()
        Trimestre4()

        sInfo = "COMPRAS DEL 1 DE ENERO AL 31 DE DICIEMBRE"
        ' Fix(Val(...)) turns the year text into a whole number, so "2024" gives a range from
        ' '01/01/2024' to '31/12/2024'. These date literals are in day/month order. sFiltroSerie
        ' is placed after the date range and before ORDER BY. The supplier query adds the VAT
        ' percentage through a left join, so invoices with no matching type are still listed.
        CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores " + _
                                          "LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo " + _
                                          "WHERE fecFecha>='01/01/" & Fix(Val(txtAño.EditValue)) & "' AND fecFecha<='31/12/" & Fix(Val(txtAño.EditValue)) & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
    End Sub

    Public Sub Ventas()
        Trimestre1()
        Trimestre2()
        Trimestre3()
        Trimestre4()

        sInfo = "VENTAS DEL 1 DE ENERO AL 31 DE DICIEMBRE"
        ' This follows the same steps as Compras, but uses the customer table and the customer
        ' code and name fields.
        CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/01/" & Fix(Val(txtAño.EditValue)) & "' AND fecFecha<='31/12/" & Fix(Val(txtAño.EditValue)) & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
    End Sub

End Class
