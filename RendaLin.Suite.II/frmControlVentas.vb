' Declares the controls of a DevExpress form as WithEvents fields: labels, panels, a tile
' navigation pane with four nav buttons and two categories, a banded grid with its view and band,
' two date editors and a search lookup, plus private form-level state fields. Dispose releases the
' designer's component container before the base form disposes itself.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmControlVentas
    Inherits DevExpress.XtraEditors.XtraForm

    'required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl16 As LabelControl
    Friend WithEvents LabelControl13 As LabelControl
    Friend WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelBuscar As PanelControl
    ''' <summary>
    ''' The four NavButton fields below it belong to this pane; WithEvents lets handlers for them be
    ''' bound with Handles clauses.
    ''' </summary>
    Friend WithEvents tnpDocumentos As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbPresupuestosV As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbPedidosV As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAlbaranesV As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbFacturasV As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    ''' <summary>
    ''' The band, view and control form a chain: the band sits inside the banded view, which the
    ''' grid control displays.
    ''' </summary>
    Friend WithEvents grdAuxilliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents PanelImportes As PanelControl
    Friend WithEvents LabelControl12 As LabelControl
    Friend WithEvents LabelControl10 As LabelControl
    Friend WithEvents LabelControl8 As LabelControl
    Friend WithEvents LabelControl6 As LabelControl
    Friend WithEvents LabelControl2 As LabelControl
    Friend WithEvents LabelControl15 As LabelControl
    Friend WithEvents LabelControl26 As LabelControl
    Friend WithEvents LabelControl3 As LabelControl
    Friend WithEvents LabelControl9 As LabelControl
    Friend WithEvents LabelControl11 As LabelControl
    Friend WithEvents dtpFechaDe As DateEdit
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents slueProveedor As SearchLookUpEdit
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents dtpFechaA As DateEdit
    Friend WithEvents PanelControl4 As PanelControl
    Friend WithEvents LabelControl17 As LabelControl
    Friend WithEvents LabelControl38 As LabelControl
    Friend WithEvents LabelControl18 As LabelControl
    Friend WithEvents LabelControl7 As LabelControl
    Friend WithEvents LabelControl14 As LabelControl
    Friend WithEvents LabelControl5 As LabelControl
    Friend WithEvents LabelControl19 As LabelControl
    Friend WithEvents LabelControl20 As LabelControl

    ''' <summary>
    ''' Class-level Dim fields are Private and shared by every member of this partial class; these
    ''' strings start as Nothing.
    ''' </summary>
    Dim sCampoCodigo As String
    Dim sTabla As String
    Dim sTablaCon As String
    Dim sNomCampo As String
    Dim sFiltro As String
    Dim sTipoDoc As String
    Dim sTipoDocInc As String
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Both flags start as False until something sets them.
    ''' </summary>
    Dim bNoCerrar As Boolean
    Dim bCanceloCambio As Boolean
    Dim nIdlinea As String
    Dim sInfo As String

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the container when it was never created, and nothing is disposed here when
        ' disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form always frees its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
