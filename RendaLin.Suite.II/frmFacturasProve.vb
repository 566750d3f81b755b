' Declares, within a designer-generated partial class of a DevExpress XtraForm, the form's color,
' font, spin, memo, button, tile-navigation, tab and banded-grid controls, then private working
' fields of grid, drag-image, hit-test, cursor, string, numeric and Boolean types. No member here
' runs code, so each field holds its type's default (Nothing, 0 or False) until other code assigns
' it.
Imports System.ComponentModel
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets procedures of this class handle each control's events through Handles
    ''' clauses; assigning another control to one of these fields moves those handlers from the old
    ''' control to the new one.
    ''' </summary>
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents memNotasInfo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdDescuentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOcultarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdAddReferencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAddPack As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TabPane1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridHisto As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A banded view groups its columns under bands such as GridHistoBand, so columns placed in one
    ''' band share that band's header.
    ''' </summary>
    Friend WithEvents GridHistoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridHistoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    ''' <summary>
    ''' Class-level Dim fields are Private in Visual Basic, so this and the later Dim fields are
    ''' reachable only from code of this class.
    ''' </summary>
    Dim struControlArticulo As struControlArt
    Private SeleccionMultiple As clsSeleccionMultipleGrid

    Private _imageHelper As DragImageHelper
    Private _biHelper As BackgroundImageHelper
    Private autoScrollHelper As AutoScrollHelper
    Private GridCheckGroup As GridCheckMarksSelection

    Dim obRegistros As struDatos

    Dim iPos As Integer

    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String
    Dim bMoverLineasActivado As Boolean

    Dim sFormulaDto As String

    ''' <summary>
    ''' Single keeps about seven significant digits, so a value such as 0.15 is stored only
    ''' approximately here.
    ''' </summary>
    Dim nPorIRPF As Single

    Dim sGrupoRef As String
    Dim sSubGrupoRef As String
    ''' <summary>
    ''' This is the only Public field in the list, so any code holding the form instance can read or
    ''' set it, and it is Nothing until then.
    ''' </summary>
    Public sNumPresuIgualar As String

    Dim bNoCerrar As Boolean
    Dim eCol As DevExpress.XtraGrid.Columns.GridColumn
    Dim eRow As Integer
    Dim nRowMultiple As Integer
    Dim nRow As Integer

    Dim sColActiva As String

    ''' <summary>
    ''' A GridHitInfo records what lies under a point of a grid after a hit test; this field is
    ''' Nothing until one is stored.
    ''' </summary>
    Dim downHitInfo As GridHitInfo

    Private _dragRowCursor As Cursor
    ''' <summary>
    ''' Integer fields such as this one start at 0, and 0 is also the handle of a grid's first data
    ''' row.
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

    Dim dt As DataTable
    Dim bNoPasar As Boolean

End Class
