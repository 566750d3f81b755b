Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents NavigationFrameDetalle As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Public WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkAlquiler As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavigationAltasRef As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage9 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
End Class
