' Declares the designer-held half of a DevExpress XtraForm: its controls as fields, and the
' cleanup of the designer's component container. The controls include two banded grids with their
' views and bands, tile navigation panes with nav buttons, a combo box, a text box, a search
' lookup and layout panels. Three private fields at the end hold form state. None of them is
' assigned here.
Imports System.ComponentModel
Imports System.Net.Mail
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraRichEdit.API.Native

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMod347
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the container only on an explicit Dispose (disposing True), not from a
        ' finalizer. The container is Nothing when the designer created no container-owned
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form still frees its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the partial class attach handlers through Handles clauses. Friend
    ''' exposes each control to code in the same assembly.
    ''' </summary>
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSerie As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl347 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A banded view groups its columns under bands, here GridBand347, instead of one flat header
    ''' row.
    ''' </summary>
    Friend WithEvents BandedGridView347 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbVentas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCompras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbImprimir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbEmail As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNombreVentana As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConvertirPDF As DevExpress.XtraBars.Navigation.NavButton
    ''' <summary>
    ''' This is a second grid, separate from GridControl347. It is shown through BandedGridView2
    ''' with GridBand2.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelFacturas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridBand347 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The lookup's dropdown list is drawn by slueViewFormatoFac.
    ''' </summary>
    Friend WithEvents slueFormatoFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormatoFac As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbImprimirFacturas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelImpFactura As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdFichero As DevExpress.XtraBars.Navigation.NavButton

    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Private bPrimeraVez As Boolean
    ''' <summary>
    ''' Stays Nothing until an instance is assigned.
    ''' </summary>
    Private chkFacturas As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Stays Nothing until assigned.
    ''' </summary>
    Private sCliPro As String
End Class
