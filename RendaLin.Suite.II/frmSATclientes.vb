' Holds the declarations for a DevExpress form: its editors, lookups, tab pages, grid and buttons,
' plus a few private state fields and a Win32 printer call. The controls are WithEvents, so
' handlers in other parts of this partial class can attach to them through Handles clauses. The
' search lookups are each paired with a GridView that lays out their drop-down list. The banded
' grid shows rows in column groups under a band.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Imports Funciones


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Shows error icons on the editors it holds validation rules for. A check runs only when
    ''' Validate is called or the editor's validation mode triggers it.
    ''' </summary>
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A SearchLookUpEdit shows its choices through its paired view, declared on the next line. The
    ''' same pairing applies to slueSerie, slueAlmacen and slueRef.
    ''' </summary>
    Friend WithEvents slueSerieFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieFacView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbFacturar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Two separate tab panes, each with its own pair of pages. Switching pages in one pane does
    ''' not change the other pane.
    ''' </summary>
    Friend WithEvents TabPane1 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabHistorico As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabMaterial As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdNuevoCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumFactura As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabPane2 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabFactura As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabSatExterno As DevExpress.XtraBars.Navigation.TabNavigationPage
    ''' <summary>
    ''' Rows in this grid are drawn by the banded view below. Its columns are grouped under
    ''' grdMuestrasBand.
    ''' </summary>
    Friend WithEvents grdMuestras As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdMuestrasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdMuestrasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaMuestra As DevExpress.XtraEditors.DateEdit
    Friend WithEvents memNotasMuestra As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAceptarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdCancelarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdTodasRepCli As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Form-level state kept between event handlers. Nothing in these declarations sets a value, so
    ''' each field starts at its type's default: Nothing, 0 or False.
    ''' </summary>
    Private obRegistros As struDatos
    Private iPos As Integer

    Private sNFactura As String
    Private nCdCliente As Long
    Private bGridSoloconsulta As Boolean

    ''' <summary>
    ''' Calls the ANSI export of winspool.drv. The printer name is marshaled as an ANSI string, and
    ''' the call returns True when Windows accepts it as the default printer. Because it is Public
    ''' and Declare makes it Shared, code outside the form can call it without an instance.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean
End Class
