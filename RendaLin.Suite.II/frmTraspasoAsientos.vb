' Designer-side part of a DevExpress XtraForm that declares the form's controls and state but
' holds no logic beyond disposal. Each control is a Friend WithEvents field, so handlers declared
' with Handles elsewhere in the partial class can attach to it. The public fields and the
' EventoClick event are how other code hands values in and out of the form. Dispose releases the
' designer's component container before the base form cleans up.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Behaviors
Imports DevExpress.XtraScheduler.Drawing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents slueViewASerie As GridView
    Friend WithEvents slueViewDeSerie As GridView
    Friend WithEvents txtAsienDesde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueASerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueDeSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSeleccionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAsienHasta As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' CheckEdit and GridView need no namespace here because of the DevExpress.XtraEditors and
    ''' DevExpress.XtraGrid.Views.Grid imports above.
    ''' </summary>
    Friend WithEvents chkTodasSeries As CheckEdit
    Friend WithEvents grdAsientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAsientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbAceptarA3Software As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbClasicConta6 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkDatosFiscales As CheckEdit
    Friend WithEvents nbDimoni As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbVNVM As DevExpress.XtraBars.Navigation.NavButton

    Private objControl As Windows.Forms.Control
    Private mMeCaption As String

    ' Variables para pasar a la remesa
    Public NumRemesa As String
    Public FechaRemesa As Date
    Public BancoRemesa As String
    ''' <summary>
    ''' A Decimal field, so it starts at 0 rather than Nothing.
    ''' </summary>
    Private mSumaTotal As Decimal

    'Variables para traspasar la selección inicial del filtro
    Public mTabla As String
    ''' <summary>
    ''' These strings are Nothing until assigned, so code reading them must allow for that.
    ''' </summary>
    Public sSqlFiltraje As String
    Public sInfoFiltro As String
    Public sSoloFiltroReal As String

    ''' <summary>
    ''' With no subscribers attached, raising this event does nothing.
    ''' </summary>
    Public Event EventoClick As EventoClickEventHandler

    ''' <summary>
    ''' A Boolean field, so it starts as False.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private sCodigoEmpresa As String
    Private sCuenta As String

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, the only time other managed objects
        ' may be touched. The Nothing check covers a form whose designer never created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
