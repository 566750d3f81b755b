' Marked as designer-generated; being Partial, this declaration merges with any other Partial
' declarations of frmEstadoEmpresa at compile time, and inheriting XtraForm gives the form
' DevExpress skinning.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses follow whatever instance is assigned to each field, and
    ''' Friend exposes every control to code in the same assembly.
    ''' </summary>
    Friend WithEvents GridBand19 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    ''' <summary>
    ''' A BandedGridView groups its columns under GridBand headers.
    ''' </summary>
    Friend WithEvents BandedGridView19 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand20 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' TileNavPane hosts NavButton items as clickable tiles in a navigation bar.
    ''' </summary>
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbVentas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCompras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCalcular As DevExpress.XtraBars.Navigation.NavButton
    ''' <summary>
    ''' A SearchLookUpEdit shows its searchable dropdown list through a GridView, the type declared
    ''' on the next line.
    ''' </summary>
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl

End Class
