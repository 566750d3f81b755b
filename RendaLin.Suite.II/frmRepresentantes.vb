' Declares the controls and state fields of a DevExpress XtraForm: a NavigationFrame, five
' NavigationPage fields, a TileNavPane with six NavButtons, previous and next record buttons, a
' bank SearchLookUpEdit with its GridView, check boxes, a memo, a picture edit, panels and labels.
' Each control is declared WithEvents, so methods can bind to its events through Handles clauses.
' Three private fields hold the loaded record set, a position within it and a selection string. A
' fourth flag marks the grid as read-only.
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' NavigationFrame shows one page at a time, chosen by SelectedPageIndex. In frmSAT a frame
    ''' with this name is checked for index 0 before images are loaded.
    ''' </summary>
    Friend WithEvents NavigationUtilidades As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage7 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' GridView is the view type a SearchLookUpEdit uses for its dropdown rows. In frmSAT,
    ''' GetFocusedRowCellValue on such a view reads the row the user picked.
    ''' </summary>
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The identifier keeps the accented letter, so every reference and Handles clause must use
    ''' exactly this spelling.
    ''' </summary>
    Friend WithEvents chkAutónomo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEmpleado As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Unlike the other controls here, which are Friend, this one is Public, so code outside the
    ''' assembly can also reach it.
    ''' </summary>
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' frmSAT passes a pair of buttons with these names to MoverRegistrosBotones. It steps through
    ''' sTabla in DESC order for previous and ASC order for next, and reloads the document only when
    ''' that call returns True.
    ''' </summary>
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    ''' <summary>
    ''' In frmSAT this button's caption shows the toolbar mode, for example CONSULTAS once a
    ''' document has been loaded.
    ''' </summary>
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDocumentos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbMovimientos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbTesoreria As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbMuestras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAceptarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBanco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkEstrategiaCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' As frmSAT reads it, Funciones.struDatos carries a DataSet in dsDatos and the located row in
    ''' drFila. dsDatos is Nothing when a lookup finds no record.
    ''' </summary>
    Private obRegistros As Funciones.struDatos
    ''' <summary>
    ''' iPos starts at 0. If it is used as a position, record 0 is the starting point until
    ''' something else sets it.
    ''' </summary>
    Private iPos As Integer
    ''' <summary>
    ''' Starts as Nothing until assigned. In a VB string comparison, Nothing compares equal to "".
    ''' </summary>
    Private SeleccionMov As String

    ''' <summary>
    ''' bGridSoloconsulta starts as False, so until it is set to True nothing is treated as
    ''' read-only by this flag.
    ''' </summary>
    Private bGridSoloconsulta As Boolean

End Class
