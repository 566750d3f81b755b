Imports DevExpress.Export
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository

Partial Class frmPedidosProve

    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents NavigationFrameDetalle As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridDetalles As DevExpress.XtraGrid.GridControl
    Public WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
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
    Friend WithEvents CtlResumenIva1 As ctlResumenIva
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage20 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage13 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage21 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents chkCerrado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkAlquiler As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NavigationPage11 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstProcesos As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents NavigationAltasRef As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage9 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl19 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPesoRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUniCaja As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMinimoVenta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMinimoCompra As DevExpress.XtraEditors.LabelControl
End Class
