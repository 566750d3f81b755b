' Declares the state of a partial XtraForm class marked as designer-generated: Friend WithEvents
' control fields plus private working fields, with no procedures or logic in this part. The
' WithEvents modifier lets handler methods of the class bind to these controls through Handles
' clauses, and assigning a new instance to one of the fields moves those bindings to it. The
' private fields keep values between events for as long as the form instance lives, each starting
' at its type's default until assigned.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports RendaLin.Auxiliares
Imports DevExpress.Spreadsheet

Imports DevExpress.XtraScheduler.Localization.DesktopLocalizer
Imports DevExpress.Printing
Imports GoogleAPI
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Controls
Imports System.Deployment.Internal.CodeSigning
Imports DevExpress.Utils.About.AboutHelper
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet.Charts
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraReports.Expressions
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTabbedMdi.MdiTabControl.TabPageAppearance
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ChartRangeControlClient.Formatting.XmlSerializable
Imports DevExpress.XtraTab
Imports iTextSharp.text
Imports DevExpress.Charts.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the same assembly, not only from this
    ''' form, so renaming or retyping one can affect callers outside the class.
    ''' </summary>
    Friend WithEvents slueCoeficientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCoeficientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdCancelAlta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdSalirDetalles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdDescuentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOcultarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdAddReferencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAddPack As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavPane8 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCrm As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDevolucionAlq As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbWeb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfoPendientes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblUltimoNum As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents picCerrado As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavPane9 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton7 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit

    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid

    Private _imageHelper As DragImageHelper
    Private _biHelper As BackgroundImageHelper
    Private autoScrollHelper As AutoScrollHelper
    Private GridCheckGroup As Funciones.GridCheckMarksSelection ' // This object incapsulates selections
    Private obRegistros As Funciones.struDatos
    ''' <summary>
    ''' Integer, Long and Boolean fields here start at 0 or False, and String fields start as
    ''' Nothing; in Visual Basic, Nothing compared with = to an empty string is True, so such checks
    ''' cannot tell an unset string from an empty one.
    ''' </summary>
    Private iPos As Integer
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    Private bMoverLineasActivado As Boolean
    Private sFormulaDto As String
    ''' <summary>
    ''' Single is a binary floating-point type, so a percentage such as 0.1 is held only
    ''' approximately and exact equality tests against decimal literals can fail.
    ''' </summary>
    Private nPorIRPF As Single
    Private sGrupoRef As String
    Private sSubGrupoRef As String
    ''' <summary>
    ''' This is the only Public field in this part, so code outside the class can read or overwrite
    ''' it directly at any time.
    ''' </summary>
    Public sNumPresuIgualar As String
    Private bNoCerrar As Boolean

    ''' <summary>
    ''' Until assigned, eCol is Nothing and eRow is 0; since 0 is a valid DevExpress grid row handle
    ''' for the first data row, the default row value looks like a real row.
    ''' </summary>
    Private eCol As GridColumn
    Private eRow As Integer
    Private nRowMultiple As Integer
    Private nRow As Integer
    Private sColActiva As String
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo

    Private _dragRowCursor As System.Windows.Forms.Cursor
    ''' <summary>
    ''' Starts at 0, which is also the handle of the first data row, so an unset drop target cannot
    ''' be told apart from a drop onto the first row.
    ''' </summary>
    Private dropTargetRowHandle_Renamed As Integer
    Private nCodCliProActual As Long
    Private nIdLineaUpdate As Long
    Private bNoCambiar As Boolean
    Private bInicializaRejillaBusqueda As Boolean
    ''' <summary>
    ''' Held as Single like the other quantity fields, so a stored earlier quantity may differ
    ''' slightly from the decimal value typed in, and direct equality comparisons can miss.
    ''' </summary>
    Private nCantiOLD As Single
    Private IdLineaLote As Long
    Private nPosicionnNumLineaDocumento As Long
    Private bBuscarMultiItem As Boolean
    Private bNoPasar As Boolean
    Private bNoCalcuPresuDispoActual As Boolean
    Private nIdAlmacen As Integer

End Class
