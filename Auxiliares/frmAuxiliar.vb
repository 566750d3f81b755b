' Partial form class that declares DevExpress editor controls, panels, labels and a search lookup,
' plus public and private fields that other code can read or set on an instance. It also declares
' a Win32 call for changing the default printer.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports Funciones.Tipos
Imports Informes
Imports DevExpress.XtraGrid.Views.Card.ViewInfo
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet.Commands
Imports DevExpress.Export.Xl
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraGrid.Design
Imports DevExpress.DocumentView.Native
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraEditors.Camera
Imports DevExpress.XtraGrid.Views.Base.ColumnView

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds no container until one is assigned, so code that uses it must allow for Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses subscribe to these controls, and assigning a
    ''' new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtPaqueteCab As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GCPaquetesGrupo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl132 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPaqueteGrupo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl134 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboTipoGrupo As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The SearchLookUpEdit shows its popup rows through the GridView declared next.
    ''' </summary>
    Friend WithEvents slueSeriePreTipoEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PCCierreGatosMes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl136 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupoCierreGatosMes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdGrupoCierreGatosMes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PCCGrupoPagosHR As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl138 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupoPagosHR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdGrupoPagosHR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl97 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrecioTecnico As DevExpress.XtraEditors.TextEdit

    Public sTipo As String
    Public nCodigo As Integer
    Public sCodigo As String
    Public nCodActualDomiBanco As Integer
    Private sAntiguoValor As String
    Private sValorColumnaDos As String
    ''' <summary>
    ''' Boolean fields start as False, and String fields start as Nothing until assigned.
    ''' </summary>
    Public bTodosCentrosAdmin As Boolean
    Public bTecnicosDeDocumentos As Boolean
    Public nCdTecnico As Integer
    Public sDescriTecnico As String
    ''' <summary>
    ''' Single keeps about seven significant digits, so a price such as 0.1 is stored only
    ''' approximately, and sums of many prices can drift.
    ''' </summary>
    Public nPrecioTecnico As Single
    Private sCol As String

    ''' <summary>
    ''' Declare members are implicitly Shared, so callers use frmAuxiliar.SetDefaultPrinter without
    ''' an instance. Ansi marshalling with the "A" entry point converts the name to the system code
    ''' page, so characters outside it may not arrive intact.
    ''' </summary>
    Public Declare Ansi Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean
End Class
