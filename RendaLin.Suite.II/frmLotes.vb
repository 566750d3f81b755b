' Declares the controls and private state fields that the partial form class frmLotes shares
' across its parts. Controls are Friend WithEvents fields, so any part of the class can handle
' their events with Handles clauses. The DesignerGenerated attribute marks the class for the
' Windows Forms designer. The private fields have no initializers, so they start at False, Nothing
' or 0 until other code assigns them.
Imports Funciones
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraRichEdit
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Helpers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each BandedGridView here is paired with a GridBand field, because a banded view shows its
    ''' columns inside bands.
    ''' </summary>
    Friend WithEvents grdListdoEanView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdListdoEanBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelFormatoCelda As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The GridControl and its view are separate objects; row, column and selection calls go
    ''' through the view field, not the control.
    ''' </summary>
    Friend WithEvents grdEanLibres As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEanLibresView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEanLibresBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDesasociar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAsociar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdEanAsociados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEanAsociadosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEanAsociadosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelAsociados As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridRefeView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkPack As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton5 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A DragDropEvents component raises drag-and-drop events only after the BehaviorManager
    ''' attaches a drag-and-drop behavior that uses it to a control.
    ''' </summary>
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDgrdDetallesView As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    ''' <summary>
    ''' SpinEdit.Value is a Decimal, so code that uses it as a font size must convert it.
    ''' </summary>
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit

    ''' <summary>
    ''' These Booleans start False, so any first-time logic built on them depends on which value the
    ''' code assigns first.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private bPrimeraDetalles As Boolean
    Private sAntiguoValor As String
    Private bNoCerrar As Boolean
    Private bCanceloCambio As Boolean
    ''' <summary>
    ''' Starts at 0, which is also the handle of the first data row in a DevExpress grid, so the
    ''' default cannot mean "no row".
    ''' </summary>
    Private nRow As Integer
    Private sColActiva As String
    ''' <summary>
    ''' Nothing until an instance is assigned, so calls through it must come after that assignment.
    ''' </summary>
    Private GridCheckGroup As GridCheckMarksSelection
    ''' <summary>
    ''' These strings start as Nothing, not an empty string, and nCanti starts at 0.
    ''' </summary>
    Private sRef As String
    Private sDescriLote As String
    Private nCanti As Integer
End Class
