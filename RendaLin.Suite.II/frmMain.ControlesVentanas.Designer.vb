Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnArtiClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContratos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMtoPrev As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup31 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnEvalProve As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEvalClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinRibbonGalleryBarItem2 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents btnImagenesArti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnirPdfs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnWeddingPlanner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinRibbonGalleryBarItem3 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents btnResumenGastosEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCategori As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAsistenciaPersonal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinDropDownButtonItem1 As DevExpress.XtraBars.SkinDropDownButtonItem
    Friend WithEvents btnRenumPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLlamamientos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFactuPorAños As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbReclamacionesAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbFusionarPreCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInventario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfigUsu As DevExpress.XtraBars.BarButtonItem
    Public WithEvents documentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents btnTraspasoEntreAlm As DevExpress.XtraBars.BarButtonItem
    Public WithEvents Notifi As DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager
    Friend WithEvents btnFichar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResumenDispoPed As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnContratosPresu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCerrarVentanas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnSatClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportarTarifas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCrmVistaEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarTarifas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPaquetes As DevExpress.XtraBars.BarButtonItem
End Class
