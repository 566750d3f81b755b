Imports DevExpress.XtraBars

Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnOperarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrganigramas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMapa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportarInf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportarInf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup25 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup19 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFacturasSinVtos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEvolRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlmacenArchivos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNominaServAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResumenDia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturaXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEliminaRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnComprasVentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlDocumentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnCalendarioHR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelActu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEtiquetas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlVentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpresionDocu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarCliPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnDevoLaser As BarButtonItem
    Friend WithEvents btnPedidoLaser As BarButtonItem
    Friend WithEvents btnIvaCaja As BarButtonItem
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCalculoBeneficios As BarButtonItem
    Friend WithEvents btnCajas As BarButtonItem
    Friend WithEvents btnTareas As BarButtonItem
    Friend WithEvents btiTareas As BarButtonItem
    Friend WithEvents btnEan As BarButtonItem
    Friend WithEvents btnEstadArti As BarButtonItem
    Friend WithEvents RibbonPageGroup9 As Ribbon.RibbonPageGroup
    Friend WithEvents btnEliminaCli As BarButtonItem
    Friend WithEvents btnEliminaPro As BarButtonItem
    Friend WithEvents bbiSalidaManual As BarButtonItem
    Friend WithEvents bbiEntradaManual As BarButtonItem
End Class
