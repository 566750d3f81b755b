' Designer half of a DevExpress user control: it frees designer-created components when disposed,
' declares a banded grid view with two bands plus a label, and exposes public events and fields
' for the host to use. The events cover grid interactions (double click, row click, header
' drawing, focused row, key down) and eight Click events.
Imports DevExpress.Data
Imports DevExpress.XtraBars.Navigation
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls
Imports Auxiliares
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, and disposing is False during finalization,
        ' when managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base disposal runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridCajaBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridTalonViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridTalonBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    Public Event EventoDobleClick As EventoDobleClickEventHandler
    Public Event EventoRowClick As EventoRowClickEventHandler
    Public Event EventoCustomDrawColumnHeader As EventoCustomDrawColumnHeaderEventHandler
    Public Event EventonbDoc As EventonbDocEventHandler
    Public Event EventoFocusedRowChanged As EventoFocusedRowChangedEventHandler
    Public Event EventoKeyDown As EventoKeyDownEventHandler
    ''' <summary>
    ''' These eight Click events form two groups of four, with names ending in V or C.
    ''' </summary>
    Public Event ClickPreV As ClickPreVEventHandler
    Public Event ClickPedV As ClickPedVEventHandler
    Public Event ClickAlbV As ClickAlbVEventHandler
    Public Event ClickFacV As ClickFacVEventHandler
    Public Event ClickPreC As ClickPreCEventHandler
    Public Event ClickPedC As ClickPedCEventHandler
    Public Event ClickAlbC As ClickAlbCEventHandler
    Public Event ClickFacC As ClickFacCEventHandler

    Public IniCtlDoc As IniCtlDocs
    Public ssTipoComprasVentas As String
    ''' <summary>
    ''' Dim at class level makes sTipoDoc private, so only code inside ctlMovimientos can set it.
    ''' </summary>
    Dim sTipoDoc As String
    Public sFiltro As String

End Class
