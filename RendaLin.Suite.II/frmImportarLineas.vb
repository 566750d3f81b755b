' Designer-side half of a DevExpress XtraForm. It releases the form's components on disposal and
' declares the panels, labels, combo boxes, check boxes, navigation buttons and banded grid as
' WithEvents fields. It also holds document, table, date and pricing values as fields. Any code in
' the program can read and write the public fields, while the filter strings, price field name,
' first-time flag and grid check-mark helper stay private to the class.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Funciones
Imports Auxiliares
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraBars.Navigation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where other managed objects must not be
        ' touched. components stays Nothing until the designer adds a component that needs it.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component registered in it, so none of those
            ' components may be used afterwards.
            components.Dispose()
        End If
        ' Runs on both paths and after components, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls, and assigning a
    ''' different instance moves those handlers onto it.
    ''' </summary>
    Friend WithEvents PanelMAIN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents lblDetalles As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkPendientes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavButton1 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkArchivados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboOculto As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbConectar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cboBDName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory5 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Every field below starts at its type default until assigned: Nothing for strings and
    ''' objects, zero for numbers and False for flags.
    ''' </summary>
    Public strNumeroDoc As String
    Public sTabla As String
    Public sNombreCampoDoc As String
    Public sNombreCampoDocu As String
    Public sIdLineaCon As String
    ''' <summary>
    ''' Held as a String, so any arithmetic on it needs a conversion first.
    ''' </summary>
    Public numPrecioDoc As String
    Public sTipoDoc As String
    Public sTablaCon As String
    Public nDias As Integer
    ''' <summary>
    ''' Unassigned, a Date holds Date.MinValue, which is a valid value rather than an empty one.
    ''' </summary>
    Public fInicio As Date
    Public ffin As Date
    Public bUsarFechasDocActual As Boolean
    Public bAlquiler As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, so a coefficient such as 1.1 is stored only
    ''' approximately.
    ''' </summary>
    Public nCoef As Single
    Public ssTipoComprasVentas As String

    Public sFiltro As String
    Private sFiltroArchivado As String
    Private sFiltroArchivadoDetalles As String
    Public IniCtlDoc As IniCtlDocs
    Private sNombreCampoPrecio As String
    Private bPrimeraVEz As Boolean

    ''' <summary>
    ''' Stays Nothing until an instance is assigned, so none of its members may be called before
    ''' then.
    ''' </summary>
    Private GridCheckGroup As Funciones.GridCheckMarksSelection

    Public bOtraBD As Boolean
    Public sPrecos As String
End Class
