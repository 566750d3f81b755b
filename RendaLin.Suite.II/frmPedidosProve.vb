' Declares, for a DevExpress XtraForm, the navigation buttons, labels, colour, font, spin and
' combo editors, along with private fields that hold grid-selection, drag, formatting and editing
' state. The controls are Friend WithEvents, and every other field is a plain class-level variable
' starting at its type's default value.
Imports System.Data.SqlClient
Imports Funciones.clsAuxFec
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports DevExpress.Office.Utils
Imports System.Drawing.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles clauses receive these controls' events, and
    ''' Friend exposes the controls to other code in the same assembly.
    ''' </summary>
    Friend WithEvents cmdAddReferencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAddPack As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavigationFramePie As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents lblInfoRet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage17 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane9 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton7 As DevExpress.XtraBars.Navigation.NavButton

    Dim struControlArticulo As struControlArt

    ' '' ''Declaraciones para multiseleccion entre rejillas
    Dim SeleccionMultiple As Funciones.clsSeleccionMultipleGrid

    '' Declaraciones reordenar lineas factura
    Dim _imageHelper As DragImageHelper
    ''' <summary>
    ''' Both helper fields stay Nothing until an instance is assigned, so any access before
    ''' assignment raises a NullReferenceException.
    ''' </summary>
    Dim _biHelper As BackgroundImageHelper
    Dim autoScrollHelper As AutoScrollHelper

    Dim GridCheckGroup As Funciones.GridCheckMarksSelection

    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String
    Dim bMoverLineasActivado As Boolean
    ''' <summary>
    ''' Boolean fields start as False, so bPrimeraVez reads False until code sets it.
    ''' </summary>
    Dim bPrimeraVez As Boolean

    Dim sFormulaDto As String

    Dim nPorIRPF As Single

    Dim sGrupoRef As String
    Dim sSubGrupoRef As String

    ''' <summary>
    ''' sNumPresuIgualar is the only Public field, and it stays Nothing until something assigns it.
    ''' </summary>
    Public sNumPresuIgualar As String

    Dim bNoCerrar As Boolean

    Dim eCol As GridColumn
    ''' <summary>
    ''' eRow starts at 0, which is also the handle of the first data row in a DevExpress grid, so
    ''' the default cannot be told apart from a real row.
    ''' </summary>
    Dim eRow As Integer

    Dim nRowMultiple As Integer

    Dim nRow As Integer
    Dim sColActiva As String


    Dim downHitInfo As GridHitInfo
    Dim _dragRowCursor As Cursor
    ''' <summary>
    ''' Like eRow, this handle defaults to 0, the first data row, rather than to an invalid handle.
    ''' </summary>
    Private dropTargetRowHandle_Renamed As Integer

    Dim nCodCliProActual As Long
    Dim nIdLineaUpdate As Long

    Dim bNoCambiar As Boolean


    Dim bInicializaRejillaBusqueda As Boolean

    Dim nCantiOLD As Single

    Dim IdLineaLote As Long

    Dim nPosicionnNumLineaDocumento As Long

    Dim bBuscarMultiItem As Boolean

    Dim bNoPasar As Boolean

    ''' <summary>
    ''' dtDispo is Nothing until a DataTable is assigned to it.
    ''' </summary>
    Dim dtDispo As DataTable

    Dim bNoCalcuPresuDispoActual As Boolean
    Dim nIdAlmacen As Integer
End Class
