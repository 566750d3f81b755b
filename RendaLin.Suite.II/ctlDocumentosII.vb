' Designer half of a partial user control: it declares the container for designer-created
' components, the panel, labels and tile navigation fields, the events offered to a hosting form,
' and the per-instance string and number fields the control keeps.
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraRichEdit.Import.OpenXml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a managed dispose (disposing True) releases the container, which stays Nothing when
        ' the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, after the components are released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls, and assigning a new
    ''' instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents pcPro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEditarRejilla As DevExpress.XtraBars.Navigation.NavButton

    Public Event EventoDobleClick As EventoDobleClickEventHandler

    Public Event EventoRowClick As EventoRowClickEventHandler

    Public Event EventoCustomDrawColumnHeader As EventoCustomDrawColumnHeaderEventHandler

    Public Event EventoKeyDown As EventoKeyDownEventHandler

    Public Event EventonbDoc As EventonbDocEventHandler

    Public Event EventoFocusedRowChanged As EventoFocusedRowChangedEventHandler

    Public Event ClickPreV As ClickPreVEventHandler
    Public Event ClickPedV As ClickPedVEventHandler
    Public Event ClickAlbV As ClickAlbVEventHandler
    Public Event ClickFacV As ClickFacVEventHandler

    Public Event ClickPreC As ClickPreCEventHandler
    Public Event ClickPedC As ClickPedCEventHandler
    Public Event ClickAlbC As ClickAlbCEventHandler
    Public Event ClickFacC As ClickFacCEventHandler
    Public Event EventoSoloPendientes As EventoSoloPendientesEventHandler

    ''' <summary>
    ''' These are public fields, so any holder of the control can change them directly.
    ''' </summary>
    Public IniCtlDoc As IniCtlDocs
    Public ssTipoComprasVentas As String

    ''' <summary>
    ''' A class-level Dim declares a Private field.
    ''' </summary>
    Dim sTipoDoc As String
    Public sFiltro As String
    Dim sNumero As String
    Dim nIdEvento As Long
    Dim nRowNum As Long
    Dim sFiltroArchivado As String
    Dim sFiltroArchivadoDetalles As String

End Class
