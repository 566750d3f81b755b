' Shows journal entries from a table or SQL query in a grid, with debit and credit totals in the
' footer and one group per entry number. LlenaGridAsientos defines the columns, binds the returned
' DataTable, then adds the summaries and grouping. CargarAsientosSeleccionados feeds it only the
' XDiario rows marked as selected. The bPrimeraVez flag, shared between calls, makes the saved
' column layout load only on the first fill.
Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents dtFechaDesde As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaHasta As DevExpress.XtraEditors.DateEdit
    Public WithEvents nbAceptar As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

#Region "VARIABLES GLOBALES"

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "FUNCIONES"

    Private Sub LlenaGridAsientos(ByVal sTabla As String, Optional ByVal lSql As String = "")
        ' columnas a pintar
        Dim objDatosGridView As New Funciones.DiseñoGrid
        Dim DataTable As DataTable

        ' Each row gives the header text, the data field, the width and the display format.
        With objDatosGridView
            ' cabecera del grid y campo del datasource
            .sDatosGridView = New String(,) { _
                                       {"Asiento", "ASIEN", "120", "Entero"},
                                       {"Nº Documento", "sDOCUMENTO", "120", "Texto"},
                                       {"Fecha", "FECHA", "95", "Fecha"},
                                       {"Cuenta", "SUBCTA", "90", "Texto"},
                                       {"Descripción", "TITULO", "300", "Texto"},
                                       {"Concepto", "CONCEPTO", "300", "Texto"},
                                       {"Debe", "EURODEBE", "95", "Importe"},
                                       {"Haber", "EUROHABER", "95", "Importe"},
                                       {"Base Imp.", "BASEEURO", "95", "Importe"},
                                       {"% I.V.A.", "IVA", "95", "Porcentaje"},
                                       {"% R.E.", "RECEQUIV", "95", "Porcentaje"},
                                       {"Serie", "sCLAVE", "80", "Texto"},
                                       {"Su Documento", "DOCUMENTO", "220", "Texto"}}
        End With
        ' The table name and optional query go through to the builder, and bPrimeraVez is passed
        ' before it is changed further down.
        DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAsientos, grdAsientosView, "Asientos", objDatosGridView.sDatosGridView, "Listado de Asientos", sTabla, lSql, False, bPrimeraVez, False, False, False, Nothing)
        grdAsientos.DataSource = DataTable
        ' Clearing first stops each reload from stacking another footer total on the same column.
        Call grdAsientosView.Columns("EURODEBE").Summary.Clear()
        Call grdAsientosView.Columns("EUROHABER").Summary.Clear()
        Call grdAsientosView.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
        Call grdAsientosView.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
        CType(grdAsientosView.OptionsView, Global.DevExpress.XtraGrid.Views.Grid.GridOptionsView).ShowFooter = True ' Mostrar fila Totales
        ' Grouping by ASIEN puts all lines of one entry together, so the sums below give per-entry
        ' debit and credit.
        Call modInicio.objFunciones.CrearGrupoGRID(grdAsientos, grdAsientosView, "ASIEN", True, 1)
        Call modInicio.objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "CONCEPTO", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        Call modInicio.objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "EURODEBE", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        Call modInicio.objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "EUROHABER", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        ' Groups are expanded so every line shows without the user opening each entry.
        CType(grdAsientosView, DevExpress.XtraGrid.Views.Grid.GridView).ExpandAllGroups()
        ' The saved column positions are loaded only while the flag is still False, so later
        ' reloads keep any layout the user changed during the session.
        If bPrimeraVez = False Then
            Call modInicio.objBuscarGrid.CargaConfiguracionPosicionColGrid(grdAsientos, grdAsientosView)
        End If
        bPrimeraVez = True
    End Sub

    Private Sub CargarAsientosSeleccionados()
        ' The value 1 in bolSeleccionTMP marks the rows chosen for transfer, so only those load.
        Dim sSql As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1"
        LlenaGridAsientos("XDiario", sSql)
    End Sub

#End Region

End Class
