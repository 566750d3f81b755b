' Declares the designer-side controls and fields of a DevExpress XtraForm. The controls are info
' labels, panels, tile view columns, HTML content controls, a progress panel, bar button and check
' items, a popup menu and a drop-down button. A Windows printer function is imported for use by
' the class. Private fields hold a date window as day counts, two flags, a DataSet with a
' SqlDataAdapter, and a seconds counter.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so handler methods in any part of this partial class can attach to them
    ''' through Handles clauses; Friend makes them reachable from the whole assembly.
    ''' </summary>
    Friend WithEvents lblInfoRecogidas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoDevoluciones As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoOrdenCargaLeidaParcial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoOrdenCargaLeidaTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Each TileViewColumn binds one data field to a DevExpress TileView, where tile templates
    ''' place the values rather than showing them in grid cells.
    ''' </summary>
    Friend WithEvents colNumDocumento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFecha As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colNotas As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTexto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAvisos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTecnicos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDocProvisional As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDocModificado As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAnotaciones As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAsistencia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFaltanLeer As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTextoLeido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colPresuConfirmados As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSalidasPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colRecogidasPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colEntregasPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFecDevRecoPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFaltaStock As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colLeidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDevolPend As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' HtmlContentControl renders content from an HTML and CSS template bound to data, rather than
    ''' from plain text.
    ''' </summary>
    Friend WithEvents hccFaltaStock As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblInfoFaltaStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccCargarTodo As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblInfoCargarTodo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ProgressPanel shows an animated wait indicator with caption and description text.
    ''' </summary>
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents colstrTipoEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents bbCalendario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbReiniciar As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BarCheckItem keeps a toggled Checked state, unlike BarButtonItem, which only raises a click.
    ''' </summary>
    Friend WithEvents bcUnaColumna As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bcPanelArti As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' DropDownButton can show a linked popup menu as its drop-down part.
    ''' </summary>
    Friend WithEvents cmdCalendario As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem

    ''' <summary>
    ''' Declare with no Ansi, Unicode or Auto modifier marshals strings as ANSI, which matches the
    ''' SetDefaultPrinterA entry point of winspool.drv. The call changes the default printer for the
    ''' current Windows user and returns True on success.
    ''' </summary>
    Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Public Date fields start at Date.MinValue until some code assigns them.
    ''' </summary>
    Public fecFechaInicio As Date
    Public fecFechaDovol As Date
    ''' <summary>
    ''' Both counters start at zero until assigned.
    ''' </summary>
    Private nDiasAtras As Integer
    Private nDiasAdelante As Integer
    ''' <summary>
    ''' Both flags start as False until assigned.
    ''' </summary>
    Private bInfoFecFinalPedProv As Boolean
    Private bPrimeraCarga As Boolean

    Private dataSet As DataSet
    ''' <summary>
    ''' SqlDataAdapter.Fill loads query results into DataSet tables, and Update writes changed rows
    ''' back through its configured commands.
    ''' </summary>
    Private dataAdapter As SqlDataAdapter

    ''' <summary>
    ''' Starts at zero until assigned.
    ''' </summary>
    Private nSegundos As Integer

End Class
