' Declares the controls and per-instance state of a designer-generated DevExpress XtraForm. The
' controls are three banded grids for Tasas, Principal and Activos, the edit panels with text
' boxes and OK/Cancel pairs that sit beside them, tab navigation pages, and a spreadsheet-style
' control from Funciones. The Imports bring in DevExpress grid, editor, spreadsheet, Gantt and
' scheduler namespaces, plus the project modules Funciones.basGeneral and Auxiliares.basPublicas,
' so their members can be called unqualified. The Boolean and Single fields are plain instance
' state that each form keeps for itself.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports Funciones.basGeneral
Imports DevExpress.XtraEditors.Controls
Imports Auxiliares.basPublicas
Imports DevExpress.Utils.Drawing
Imports System.Data.OleDb
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGantt
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraBars.Navigation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each banded grid follows the same pattern: a GridControl, a BandedGridView that renders it,
    ''' and one GridBand that holds the view's columns.
    ''' </summary>
    Friend WithEvents grdTasasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTasasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAnotacionesTasas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImporteTasas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProveTasas As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Because these buttons are declared WithEvents, Click handlers can bind to them through
    ''' Handles clauses. If the field is reassigned, those handlers move to the new object.
    ''' </summary>
    Friend WithEvents cmdCancelTasas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdOKTasas As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' These are pages of a DevExpress tab navigation pane. Each page hosts its own grid and edit
    ''' panel, so a page's controls are laid out within that page.
    ''' </summary>
    Friend WithEvents TabActivos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabPrincipales As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabEstadoCuentas As DevExpress.XtraBars.Navigation.TabNavigationPage
    ''' <summary>
    ''' Being Friend, this control can be reached by any code in the same assembly, not only by this
    ''' form.
    ''' </summary>
    Friend WithEvents CtlHojaCalculo1 As Funciones.ctlHojaCalculo
    Friend WithEvents grdPrincipal As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPrincipalView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPrincipalBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdRecalcularPrincipal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtLocalizaActivos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValorActivos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The SearchLookUpEdit displays its drop-down list through slueActivosView, a plain GridView.
    ''' Column setup and filtering for that list are done on the view, not on the editor.
    ''' </summary>
    Friend WithEvents slueActivos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueActivosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPrecompraActivos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdGrupoActivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDescriActivos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdCancelActivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdOKactivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdActivos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdActivosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdActivosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    ''' <summary>
    ''' These Boolean fields start as False every time a new instance of the form is created. Each
    ''' form instance keeps its own copy.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private bPrimeFac As Boolean
    Private bPrimGarantia As Boolean
    Private bPrimeFacPro As Boolean
    Private bPrimTasas As Boolean
    ''' <summary>
    ''' These totals are Single, which holds only about seven significant digits. Above 16,777,216
    ''' not every whole number is exact, so 16,777,217 is stored as 16,777,216. At 1,000,000 the gap
    ''' between neighbouring values is already 0.0625, so cents cannot be held exactly there. Sums
    ''' built up over many invoices also collect rounding error.
    ''' </summary>
    Private nImporteCompras As Single
    ''' <summary>
    ''' Because these totals collect rounding error, testing them for exact equality with zero or
    ''' with each other can give the wrong answer. A small tolerance is needed instead.
    ''' </summary>
    Private nImporteCobrado As Single
    Private nImporteGastoOperarios As Single
    Private nImporteGastoVarios As Single
    Private nPendPago As Single

End Class
