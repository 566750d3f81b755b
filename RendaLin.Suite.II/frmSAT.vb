' Declares the controls of a DevExpress form, along with private fields and a native printer call.
' The controls include two navigation frames with their pages, a search control, an image gallery,
' back and forward record buttons and a warehouse lookup. WithEvents lets handlers attach to each
' control through Handles clauses.
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGantt.Commands
Imports DevExpress.XtraGrid.Views.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A NavigationFrame shows one NavigationPage at a time, and the form has two such frames,
    ''' NavigationMAIN here and NavigationUtilidades below, each followed by its page fields.
    ''' </summary>
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedas1 As ctlBusquedas
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodBar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationUtilidades As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlGaleriaImagenes1 As ctlGaleriaImagenes
    Friend WithEvents lblSel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbImagenes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbWeb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdEtiquetasTrasnporte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its dropdown list through a grid, and slueViewAlmacen, declared
    ''' next, has the GridView type that such a popup uses.
    ''' </summary>
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    Private lSql As String
    Private obRegistros As Funciones.struDatos
    Private iPos As Integer
    Private sNFactura As String ' Para guardar el num factura y abrir el doc
    ''' <summary>
    ''' Long gives customer codes a 64-bit range, wider than the Integer used for iPos.
    ''' </summary>
    Private nCdCliente As Long  ' Para guardar el codigo del cliente y abrir el doc

    Private bGridSoloconsulta As Boolean ' Si el grid se puede modificar

    ''' <summary>
    ''' The Alias binds to the ANSI entry point SetDefaultPrinterA, so the printer name is
    ''' marshalled in the current code page. A Declare is implicitly Shared, so it can be called
    ''' without a form instance. The call changes the Windows default printer for the user, not only
    ''' for this program, and it returns False when it fails.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

End Class
