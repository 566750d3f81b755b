Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BvCientControl As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewItemSeparator5 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents bvtiAcercaDe As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents bvtiSalir As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents btnClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProveedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTransportistas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRepresentantes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnRutas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZonas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCodPostal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFormasPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUndMedida As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSeriesFac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTecnicos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClasificacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnArticulos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPartEstad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubGruposRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlmacenes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPresupuestosV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidosV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlbaranesV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrdenRepar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPresupuestosC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidosC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlbaranesC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
