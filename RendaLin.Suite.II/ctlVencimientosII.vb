' Designer-side half of a user control: it disposes the control's component container and declares
' the banded grid views with their bands, the label, panel, check box and navigation controls,
' four public events, and the string, number and flag fields the rest of the class reads and
' writes. The private fields can only be set from inside the class, while the public fields can
' also be assigned by whoever hosts the control.
Imports DevExpress.XtraEditors
Imports NodaTime
Imports DevExpress.Spreadsheet
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.ExpressApp
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils
Imports DevExpress.Office.Utils
Imports Informes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering.Templates

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component needed tracking, so the check avoids
        ' a null call; on the finalizer path (disposing False) managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base control still releases its own handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods elsewhere in the class attach through Handles clauses; each
    ''' view is declared next to the band it uses.
    ''' </summary>
    Friend WithEvents GridFacturasViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridFacturasBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridAsientosViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAsientosBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridAgrupacionesViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAgrupacionesBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridRemesaViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridRemesaBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridCajaViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridCajaBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridTalonViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridTalonBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridVtosBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAgrupar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Hosts subscribe to these events; each one's handler signature is fixed by its named delegate
    ''' type.
    ''' </summary>
    Public Event ClickCerrar As ClickCerrarEventHandler
    Public Event DobleClickRecibos As DobleClickRecibosEventHandler
    Public Event ClickRecibos As ClickRecibosEventHandler
    Public Event ReciboNuevo As ReciboNuevoEventHandler

    Private sValorMostradoOLD As String
    Private sAntiguoValor As String

    Private sTablaVtos As String
    Private sNombreCdCliPro As String
    Private sNomTablaBanco As String
    Private sNombreCliPro As String
    Private sTablaFac As String
    Private sTablaAgruVtos As String


    ''' <summary>
    ''' These are plain public fields rather than properties, so the control is not notified when a
    ''' caller assigns them; strings start as Nothing and nCodigo as 0.
    ''' </summary>
    Public sTipoCliPro As String
    Public nCodigo As Long
    Public sNumFactura As String
    Public sNombreVentana As String
    Public sTablaCliPro As String

    Private nPosicionRow As Integer
    ''' <summary>
    ''' A Boolean field starts False until some code sets it.
    ''' </summary>
    Public bPrimeraVEz As Boolean
    Private sPrimerNumFactura As String
    Private nPrimerCodigo As Long

    Private sNombre As String


End Class
