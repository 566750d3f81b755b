' Declares, as one part of a partial DevExpress form class, the controls that event handlers
' elsewhere in the class reach through WithEvents, a Win32 entry point for changing the default
' printer, and form-level flags, counters and references that the class's methods share between
' calls. Nothing here runs by itself, so each field keeps its language default until another part
' of the class assigns it.
Imports DevExpress.Tutorials
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.LookAndFeel
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class attach to these controls'
    ''' events through Handles clauses, and assigning a new instance to one of these fields moves
    ''' those handlers to it.
    ''' </summary>
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlInfoEvento1 As ctlInfoEvento
    Friend WithEvents bbSelectorEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbPreOtrosCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdInfoEvento As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents bbReiniciarDias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColorTexto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColor1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents bbEditarRejilla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bcArchivados As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbDuplicar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelBeneficios As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoBeneficio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoPendCobro As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem
    Friend WithEvents ItemGrupo2 As DevExpress.XtraBars.Navigation.TileBarItem

    ''' <summary>
    ''' Declare with no charset modifier marshals the string as ANSI, which matches the
    ''' SetDefaultPrinterA alias, and the Boolean result is the Win32 success flag, so False means
    ''' the default printer was not changed.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean
    ''' <summary>
    ''' rowHandle and column keep a grid position between calls and are 0 and Nothing until set.
    ''' </summary>
    Dim rowHandle As Integer
    Dim column As DevExpress.XtraGrid.Columns.GridColumn
    Private sAntiguoValor As String
    Private bEditarEtapa As Boolean 'aqui vamos a controlar que estamos editando algo de la etapa
    Private bMtoEtapas As Boolean
    Public nIdEvento As Long
    Private nnRow As Integer
    Private bNoHacerFormActivated As Boolean
    Private nIdEtapaCambio As Integer 'cambio de etapa
    ''' <summary>
    ''' The Boolean fields from here on start as False and the numeric ones as 0 until a method of
    ''' the class sets them.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private nCantiPresupuestos As Integer
    Private bPrimeraVezDocu As Boolean
    Private nPorBeneCrm1 As Integer
    Private nPorBeneCrm2 As Integer
    Private nPorBeneCrm3 As Integer
    Private nPorBeneCrm4 As Integer
    Dim _biHelper As BackgroundImageHelper
    Dim nIdEtapa As Integer
    Dim bUsaCkeckList As Boolean
    Public bMoverFrame As Boolean
    Dim ssFiltro As String
    Dim bPrimeraVezDocuEven As Boolean
    Dim bPanelOpcionesvisible As Boolean
    Dim bPrimeraVezSeg As Boolean
    Dim bPrimeraVezGastos As Boolean
    Dim bCambiarEtapa As Boolean
    Public bEventoNuevoDesdefuera As Boolean
    Public bCargaDesdeFuera As Boolean
    Dim bMostrarInfo As Boolean
    ''' <summary>
    ''' nView is Nothing until assigned, so code must set it to a banded grid view before using it.
    ''' </summary>
    Dim nView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public bEventoNuevo As Boolean
    Private bNoRefrescarGrid As Boolean
    Private dt As DataTable
    ''' <summary>
    ''' A SqlDependency raises its change notification only once, so it must be recreated and
    ''' subscribed again to keep receiving changes.
    ''' </summary>
    Dim dep As System.Data.SqlClient.SqlDependency
    Private detailView As GridView
    Private bPrimeraCargaDet As Boolean
    Dim sCol As String
    Dim chkVinculos As Boolean
    Dim bPrimera As Boolean
    Dim bPrimeraVezElt As Boolean

End Class
