' Declares part of a DevExpress form class: the navigation buttons, revision controls, photo
' editor, check box and tile bar item it exposes with events, plus private fields for form state.
Imports DevExpress.Utils.Gesture
Imports DevExpress.Utils.Extensions
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraScheduler.Native
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Data
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.ClipboardSource

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public members can be reached from other assemblies, and WithEvents lets methods bind to
    ''' their events through Handles clauses; assigning a new object to the field moves those
    ''' bindings to it.
    ''' </summary>
    Public WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbNominas As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbLlamamientos As DevExpress.XtraBars.Navigation.NavButton
    ''' <summary>
    ''' Friend members are visible only inside this assembly.
    ''' </summary>
    Friend WithEvents cmdNuevaRevision As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEliminaArchiRev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueRevisiones As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRevisionesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Public WithEvents nbCitas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents NavigationPage14 As DevExpress.XtraBars.Navigation.NavigationPage
    Public WithEvents nbPermisosApp As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkEnPlantilla As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' A Dim at class level declares a Private field, one copy per form instance, reachable from
    ''' every part of this partial class.
    ''' </summary>
    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    Dim SeleccionMov As String

    ''' <summary>
    ''' Booleans start False, Integers 0 and Strings Nothing until code assigns them.
    ''' </summary>
    Dim bPrimeraVezEvento As Boolean
    Dim sAntiguoValor As String
    Dim bGridSoloconsulta As Boolean
    Dim n As Integer

    ''' <summary>
    ''' ItemGrupo is Public WithEvents like the navigation buttons above.
    ''' </summary>
    Public WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem
    Dim sCodFamiliaCtl As String
    Dim bPrimeraNom As Boolean
    Dim sNombreColum As String
End Class
