' Holds the control's state as fields plus the ClickSalir event, with no methods; any code holding
' the control can write the Public fields, and fields declared with Dim are Private by default.
Imports DevExpress.DXperience.Demos
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.DragDrop
Imports DevExpress.Utils.Html
Imports DevExpress.XtraBars.Demos.ImageSlider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Layout
Imports DevExpress.XtraGrid.Scrolling
Imports DevExpress.XtraGrid.Selection
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler

Partial Public Class ctlAsignarOperarios
    ''' <summary>
    ''' Plain Public fields, not properties: any code holding the control can assign them, and no
    ''' code runs on assignment.
    ''' </summary>
    Public nIdEventoDesdeFuera As Long
    ''' <summary>
    ''' This is a separate field from nIdEventoDesdeFuera, so assigning that Public field leaves
    ''' this one unchanged.
    ''' </summary>
    Private nIdEvento As Long
    Public nIdProyecto As Integer
    Private sNombreEvento As String
    Private fFechaDia As Date
    Private RowEventoHandler As Long
    ''' <summary>
    ''' Both fields start as Date.MinValue until assigned, and nothing here keeps FechaIni before
    ''' FechaFin.
    ''' </summary>
    Public FechaIni As Date
    Public FechaFin As Date
    Private strNumHojaRuta As String
    Private bMostrarPreciosHR As Boolean

    Public Event ClickSalir As ClickSalirEventHandler

    Private bNoIrAeventos As Boolean
    Private bSoloUnaVez As Boolean

    ''' <summary>
    ''' An unassigned String starts as Nothing, while the Long and Boolean fields below start at 0
    ''' and False.
    ''' </summary>
    Dim sAntiguoValor As String

    Dim nCdOper As Long

    Dim bPrimeraVezElt As Boolean
    Dim nIdEventoTemp As Long
End Class
