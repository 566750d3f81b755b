' Declares the child controls of a DevExpress user control and a few state fields. The controls
' are labels, text editors, a search lookup with a grid view, three tab panes with navigation
' pages, panels, buttons and a banded grid. Each control is a Friend WithEvents field, so other
' parts of the class can handle its events with Handles clauses. The attribute marks the class as
' designer generated.
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Typed as IContainer for non-visual components; it holds Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because this field and the following control fields use WithEvents, assigning a new instance
    ''' moves any Handles-bound event handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents lblCoste As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtConcepto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each TabPane shows one TabNavigationPage at a time, so only the selected page's contents are
    ''' visible.
    ''' </summary>
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabEstrategia As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtVenta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdOKConcepto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelConcepto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBuscarGrupo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCoste As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabCierreMensual As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabPane1 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationPage1 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabPane2 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationPage3 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdObjFacSuper As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A BandedGridView groups its columns under GridBand headers such as the one declared next,
    ''' instead of showing one flat header row.
    ''' </summary>
    Friend WithEvents grdObjFacSuperView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBandSuperados As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdguardarResumen As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' A public Integer field that any code holding the control can read or set directly, with no
    ''' validation; it is 0 until assigned.
    ''' </summary>
    Public sAñoElegido As Integer
    ''' <summary>
    ''' These three private Boolean flags start as False.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private bPrima As Boolean
    Private bPrima1 As Boolean

End Class
