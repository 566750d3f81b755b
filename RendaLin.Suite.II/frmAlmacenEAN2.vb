' Declares part of a DevExpress XtraForm. It holds the form's controls as WithEvents fields: a
' TabPane with three pages, two grid views, two picture editors, buttons, labels and check and
' radio options. It also keeps private state fields, two public string fields, and an ANSI import
' of the Windows SetDefaultPrinter function.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Runtime.Remoting
Imports DevExpress.XtraBars
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this partial class handle these controls' events through a
    ''' Handles clause, and Friend makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSoloRefConfirmCant As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The three TabNavigationPage fields that follow are the pages this pane can show.
    ''' </summary>
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabAlmacen As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabListadoEAN As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabRevisiones As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCargarTodo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A BandedGridView arranges its columns under bands such as GridBand2, unlike the plain
    ''' GridView declared for grdEanView.
    ''' </summary>
    Friend WithEvents grdArtiView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picImagenZoom As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grdEanView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgOpciones As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoRecalcular As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdActuListadoCB As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Both strings are Nothing until some code assigns them.
    ''' </summary>
    Private sRutaBD, sTablaAlma As String

    ''' <summary>
    ''' Boolean fields start as False, and nnRow starts at 0, until code sets them.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private nnRow As Long

    Private bTagsRfid As Boolean
    Private bNoPasar As Boolean

    Private sColListado As String

    ''' <summary>
    ''' Unlike the other state fields these are Public, so code outside the form can read or assign
    ''' them.
    ''' </summary>
    Public sFamilia, sSubFamilia As String

    Private sAntiguoValor As String

    'Usado para asignar la impresora con la que se va a imprimir los eans.
    Public Declare Ansi Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

End Class
