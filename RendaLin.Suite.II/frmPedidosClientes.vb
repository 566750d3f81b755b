' Declares one part of the form's class: it inherits XtraForm, holds designer-made grid views,
' buttons, a panel and a label as WithEvents fields, and keeps private per-form state such as
' flags, remembered values, drag-and-drop helpers and grid selection helpers. No code runs here,
' and every field starts at its type's default value except modifiedCells, which gets a new empty
' list when the form is built.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Resources
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraRichEdit.API.Native

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers elsewhere in the class can attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportistaRec As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportistaRec As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueViewRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueBancoCobroView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdDescuentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOcultarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl

    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid
    Dim _imageHelper As DragImageHelper
    Dim _biHelper As BackgroundImageHelper
    Private autoScrollHelper As AutoScrollHelper
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Created with the form, so it starts as an empty list rather than Nothing.
    ''' </summary>
    Dim modifiedCells As New List(Of GridCell)
    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    ''' <summary>
    ''' Starts as Nothing, not an empty string, until something assigns it.
    ''' </summary>
    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String
    ''' <summary>
    ''' Like the other Boolean flags here, this starts False, so it is off until set.
    ''' </summary>
    Dim bMoverLineasActivado As Boolean
    Dim bPrimeraVez As Boolean 'para el descuento de cliente
    Dim sFormulaDto As String 'para el descuento de cliente
    Dim nPorIRPF As Single 'para las facturas recibidas
    Private sGrupoRef As String
    Private sSubGrupoRef As String
    Public sNumPresuIgualar As String
    Private bNoCerrar As Boolean
    Dim eCol As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' In VB a shared As clause covers every name before it, so eRow, nRowMultiple and nRow are all
    ''' Integer and all start at zero.
    ''' </summary>
    Dim eRow, nRowMultiple As Integer, nRow As Integer
    Private sColActiva As String
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
    Dim _dragRowCursor As Cursor
    Dim dropTargetRowHandle_Renamed As Integer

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
    ''' Starts as Nothing; no table exists until one is assigned.
    ''' </summary>
    Dim dtDispo As System.Data.DataTable

    Dim bNoCalcuPresuDispoActual As Boolean 'para que en el M03 no haga el triger del cuadro de stock

    ''' <summary>
    ''' Starts at zero until a warehouse is assigned.
    ''' </summary>
    Dim nIdAlmacen As Integer 'para que el usuario pueda cambiar el almacen del documento

End Class
