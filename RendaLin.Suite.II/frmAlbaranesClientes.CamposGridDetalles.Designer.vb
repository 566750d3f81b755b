Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdSalirDetalles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationFrameDetalle As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridDetalles As DevExpress.XtraGrid.GridControl
    Public WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDescuentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOcultarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
    Public WithEvents chkGastosGenerales As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdAddReferencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAddPack As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTipoIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRecalcularIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboRegiIva As DevExpress.XtraEditors.ComboBoxEdit
End Class
