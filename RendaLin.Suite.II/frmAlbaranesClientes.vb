' Declares, for a form class deriving from DevExpress XtraForm, the WithEvents control fields and
' the private fields and constant that carry state between calls. It contains no methods, so each
' field here starts at its type's default value (Nothing, zero or False) until something assigns
' it.
Imports DevExpress.Data
Imports DevExpress.Data.Helpers
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.Export
Imports DevExpress.Utils.Llenado
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.Utils.DragDrop
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.Controls.Internal
Imports DevExpress.XtraEditors.ImageEditor.Utils
Imports RendaLin.Suite.II.Formularios.Informes
Imports RendaLin.Suite.II.Formularios.Tools
Imports RendaLin.Suite.II.Funciones.clsBBDD
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses. Assigning a new control to one of these fields moves those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents CtlResumenIva1 As ctlResumenIva
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage20 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage13 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage21 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents chkPortesPagados As CheckEdit
    Friend WithEvents PanelControl19 As PanelControl
    Friend WithEvents lblPesoRef As LabelControl
    Friend WithEvents lblUniCaja As LabelControl
    Friend WithEvents lblMinimoVenta As LabelControl
    Friend WithEvents lblMinimoCompra As LabelControl
    Friend WithEvents lblUndMedi As LabelControl
    Friend WithEvents chkCerrado As CheckEdit
    Friend WithEvents NavigationPage11 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl9 As PanelControl
    Friend WithEvents lstProcesos As ListBoxControl
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents cboMesNcobro As ComboBoxEdit

    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid

    Private _imageHelper As DragImageHelper
    Private _biHelper As BackgroundImageHelper
    Private autoScrollHelper As AutoScrollHelper
    Private GridCheckGroup As Funciones.GridCheckMarksSelection

    Private obRegistros As Funciones.struDatos
    ''' <summary>
    ''' Only iPos is an Integer. Under Visual Basic declaration rules, sAntiguoValor and
    ''' sCambiosAntiguos both take the trailing As String.
    ''' </summary>
    Private iPos As Integer, sAntiguoValor, sCambiosAntiguos As String
    Private bMoverLineasActivado As Boolean
    Private sFormulaDto As String
    ''' <summary>
    ''' Single keeps only about seven significant digits, so values stored here are approximate for
    ''' fractional or large amounts.
    ''' </summary>
    Private nPorIRPF As Single
    Private sGrupoRef As String
    Private sSubGrupoRef As String

    ''' <summary>
    ''' Unlike the fields around it, this one is Public, so code outside the form can read and set
    ''' it.
    ''' </summary>
    Public sNumPresuIgualar As String
    Private bNoCerrar As Boolean

    ' Columna elegida para ser desplazada
    Private eCol As GridColumn
    ' Fila a mover
    Dim eRow As Integer
    ''' <summary>
    ''' Dim at class level declares private fields, with the same access as the Private fields
    ''' around them.
    ''' </summary>
    Dim nRowMultiple As Integer
    Dim nRow As Integer
    Dim sColActiva As String
    Private downHitInfo As GridHitInfo
    ''' <summary>
    ''' As a Const, this field name is fixed at compile time and is shared by every instance of the
    ''' form.
    ''' </summary>
    Private Const OrderFieldName As String = "nNumLineaDocumento"
    Private _dragRowCursor As Cursor
    Private dropTargetRowHandle_Renamed As Integer
    Private nCodCliProActual As Long
    Private nIdLineaUpdate As Long

    Private bNoCambiar As Boolean
    Private bInicializaRejillaBusqueda As Boolean
    ''' <summary>
    ''' Also a Single, so comparing it with exact decimal quantities may not match to the last
    ''' digit.
    ''' </summary>
    Private nCantiOLD As Single
    Private IdLineaLote As Long
    Private nPosicionnNumLineaDocumento As Long

    Private bBuscarMultiItem As Boolean

    Private bNoPasar As Boolean

    Private bNoCalcuPresuDispoActual As Boolean
    Private nIdAlmacen As Integer
End Class
