' Designer-generated partial half of a DevExpress XtraForm. It declares the form's controls: a
' main banded grid, a second grid with many banded views, a three-page navigation frame, tile
' navigation buttons, text boxes and labels, and an instance of the project's ctlRentabilidad
' control. It also holds a public string that callers can assign and a private flag. Dispose
' releases the designer's component container and then hands off to the base form. Each control
' field is declared WithEvents, so other code in the class can attach handlers to it through
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEvolucionRef
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' grdEvolucion is shown through the banded view grdEvolucionView, whose columns sit under the
    ''' single band grdEvolucionBand. The other banded views listed here each come with their own
    ''' GridBand, so a column added to one view needs a band from that same view.
    ''' </summary>
    Friend WithEvents grdEvolucionView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEvolucion As DevExpress.XtraGrid.GridControl
    Friend WithEvents VtosGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DocusGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents AlbaGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The three NavigationPage fields are the pages of NavigationFrame1. Only the page currently
    ''' selected in the frame is visible, so controls placed on the other pages stay hidden until
    ''' that page is selected.
    ''' </summary>
    Friend WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlRentabilidad1 As ctlRentabilidad
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdEvolucionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewAlbaranC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridAlbaranCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewAlbaranV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridAlbaranVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewPedidoC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridPedidoCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewPedidoV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridPedidoVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewAlquilados As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridAlquiladosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewFacturaC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridFacturaCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewFacturaV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridFacturaVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewAlquiladosPro As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAuxiliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    ''' <summary>
    ''' These TextEdit fields (stock, cost and value) are plain DevExpress editors. The LabelControl
    ''' and PanelControl fields around them only lay out and caption the editors.
    ''' </summary>
    Friend WithEvents txtStockReal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TileNavPane5 holds the NavButton fields. Because the buttons are WithEvents, their click
    ''' handling can live in the class's Handles clauses rather than in designer wiring.
    ''' </summary>
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVinculos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbGrfico As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCoste As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Public field with no initializer, so it is Nothing until a caller assigns it; any code that
    ''' reads it must allow for that.
    ''' </summary>
    Public sReferencia As String
    ''' <summary>
    ''' Private Boolean that starts as False because it has no initializer; only code inside this
    ''' class can change it.
    ''' </summary>
    Private bPrimeraVez As Boolean

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only then. The IsNot Nothing check guards the case where no
        ' container was ever created, which would otherwise raise a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called on both paths so the base XtraForm always frees its window handle and child
        ' controls, even when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
