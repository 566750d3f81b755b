Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit
    Public WithEvents cboOrdenCarga As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents chkAlquiler As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents PanelBeneficio As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtTotalCosteCA As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalBeneCA As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalIva As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalRe As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaseImponible As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpDtoComercial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDtoMaterial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorDtoComerial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpBruto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Public WithEvents txtImpTotalesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIVAesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtREesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBIesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoTRANSesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoPEResp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoMATesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkUtilPREesp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkTachado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSubrayado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkItalica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkNegrita As DevExpress.XtraEditors.CheckEdit
    Public WithEvents dtFConfirmado As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumeroAux As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFechaAux As DevExpress.XtraEditors.DateEdit
End Class
