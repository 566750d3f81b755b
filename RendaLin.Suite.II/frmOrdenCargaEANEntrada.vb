' Declares the designer-managed half of a DevExpress XtraForm: the controls it holds (grid, list
' box, gauges, labels, buttons, text editors), the container that owns its non-visual components,
' and a few fields for form state. Dispose releases that container first and then hands off to the
' base form, which releases the window and its child controls. The SqlClient import lets these
' types be named without their namespace.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' objects are touched only then; components stays Nothing when the designer created
        ' nothing that needs the container, and the guard skips it in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not the container existed, so the base form always releases its own
        ' handle and controls.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to each control; Friend exposes them
    ''' anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelDetalles As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents GridAlquilado As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlquiladoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlquiladoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents lstDevoluciones As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents nbCerrar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelVisorSalir As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GaugeDevol As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Digital readout gauge hosted by GaugeDevol.
    ''' </summary>
    Friend WithEvents VisorDevol As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Friend WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblNumAlbaran As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoAlb As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAutoDevol As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkLotesAso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl15 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvisoRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCantidad As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdSalir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRetiradoPor As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Public, so code outside the class can assign or read it directly; it stays Nothing until
    ''' set.
    ''' </summary>
    Public sNumPedido As String
    ''' <summary>
    ''' Like the other Boolean fields below, it starts False until code assigns it.
    ''' </summary>
    Private bPrimeraVezAlq As Boolean

    Private bCopiarEan As Boolean
    Private bAvisarControlAvisos As Boolean
    ''' <summary>
    ''' Stays Nothing until a table is assigned, so it must be checked before use.
    ''' </summary>
    Private dt As DataTable
    Private bNoRefrescarGrid As Boolean
    Private bNoCargarOrden As Boolean
End Class
