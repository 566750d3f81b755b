' Lists the ControlVehiculos table in a banded grid and lets the user pick one vehicle by
' double-clicking a row. Loading prepares the form, attaches row colouring to the grid view, and
' then builds the grid's columns and data. A double-click stores a text label for the focused row
' in sNombre and closes the form. If the form closes without a double-click, sNombre keeps its
' earlier value.
Imports DevExpress.XtraEditors
Imports RENDALIN.CDGlobales
Imports System.Data.SqlClient
Imports Funciones
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Nodes.Operations
Imports DevExpress.Data.Filtering
Imports DevExpress.Printing.ExportTo
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

Public Class frmAñadirVehiculos
    Public sNombre As String
    Public nId As Long
    ''' <summary>
    ''' Starts False and is only set True after the grid is built, so both grid-building calls
    ''' receive False as their read-only flag.
    ''' </summary>
    Private bGridSoloconsulta As Boolean
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAñadirVehiculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(grdBuscarView, False)

        CargarVehiculos()
    End Sub
    Private Sub CargarVehiculos()
        Dim sSql As String

        Dim Campos As New DiseñoGrid
        sSql = "SELECT * FROM ControlVehiculos ORDER BY strMarca "
        ' Each row gives a caption, a source column, a width and an editor kind; each source
        ' column must exist in the rows that sSql returns.
        Campos.sDatosGridView = {{"Foto", "imgFoto", "100", "Imagen"},
                                 {"Nombre", "strNombre", "150", "Texto"},
                                 {"Matricula", "strMatricula", "100", "Texto"},
                                 {"Marca", "strMarca", "120", "Texto"},
                                 {"Modelo", "strModelo", "150", "Texto"},
                                 {"Tipo", "strTipoCV", "100", "Texto"}}

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Control Vehículos", Campos.sDatosGridView, "Listado de Control Vehiculos",
                                                                      "ControlVehiculos", sSql, False, bGridSoloconsulta, False, False, False, Nothing)
        ' Builds the grid again with different titles, and its result replaces the DataSource
        ' assigned by the first call.
        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "ControlVehiculos", Campos.sDatosGridView, "Listado de Vehículos",
                                                                      "ControlVehiculos", sSql, False, bGridSoloconsulta, False, False, False, Nothing)
        bGridSoloconsulta = True
    End Sub


    Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
        ' Joins type, brand and model in that order, not in the grid's column order; for example
        ' "Furgoneta", "Ford" and "Transit" give "Furgoneta Ford Transit".
        sNombre = CStr(grdBuscarView.GetFocusedRowCellValue("strTipoCV") & " " & grdBuscarView.GetFocusedRowCellValue("strMarca") & " " & grdBuscarView.GetFocusedRowCellValue("strModelo"))
        Me.Close()
    End Sub
End Class
