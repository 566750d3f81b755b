' Declares one part of a designer-generated partial form class that inherits XtraForm. It holds
' the form's WithEvents DevExpress editor, lookup, button, picture and label controls, and the
' private fields that carry working state between event handlers. Nothing in this part runs. Until
' other parts of the class assign them, each field keeps its type's default value of Nothing, zero
' or False.
Imports System.Math
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports DevExpress.Sparkline
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Declaraciones"

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls, and assigning
    ''' a new instance to a field moves those handlers to that instance.
    ''' </summary>
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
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
    Friend WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl

    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As clsSeleccionMultipleGrid
    Private _imageHelper As DragImageHelper
    Private _biHelper As BackgroundImageHelper
    Private autoScrollHelper As AutoScrollHelper
    Private GridCheckGroup As GridCheckMarksSelection
    ''' <summary>
    ''' This is the only non-constant field with an initializer, so it starts as an empty list
    ''' rather than Nothing, and GridCell entries can be added without a prior null check.
    ''' </summary>
    Private modifiedCells As New List(Of GridCell)
    Private obRegistros As struDatos
    Private iPos As Int32
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    Private bMoverLineasActivado As Boolean
    Private bPrimeraVez As Boolean
    Private sFormulaDto As String
    Private nPorIRPF As Single
    Private sGrupoRef As String
    Private sSubGrupoRef As String
    ''' <summary>
    ''' Unlike the other plain fields it is Public, so code outside the form can read or set it.
    ''' </summary>
    Public sNumPresuIgualar As String

    Private bNoCerrar As Boolean
    Private eCol As GridColumn
    Private eRow As Int32
    Private nRowMultiple As Int32
    Private nRow As Int32
    Private sColActiva As String

    Private downHitInfo As GridHitInfo

    ''' <summary>
    ''' As a Const, this field name is fixed at compile time and is the same for every use in the
    ''' class.
    ''' </summary>
    Private Const OrderFieldName As String = "nNumLineaDocumento"
    Private _dragRowCursor As Cursor
    Private dropTargetRowHandle_Renamed As Int32

    Private nCodCliProActual As Long
    Private nIdLineaUpdate As Long
    Private dt As DataTable
    Private bNoCambiar As Boolean
    Private bInicializaRejillaBusqueda As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, so larger or finer quantities stored here are
    ''' rounded.
    ''' </summary>
    Private nCantiOLD As Single
    Private IdLineaLote As Long
    Private nPosicionnNumLineaDocumento As Long
    Private bBuscarMultiItem As Boolean
    Private bNoPasar As Boolean

#End Region

End Class
