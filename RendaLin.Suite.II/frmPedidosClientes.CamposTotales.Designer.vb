Imports DevExpress.XtraEditors.Repository

Partial Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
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
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage17 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkTachado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSubrayado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkItalica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkNegrita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnActuFechas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdF7Ref As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabPane1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdDisponibilidad As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridHistoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridHistoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents lblInfoNoControlDisp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelGrupos As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkMantener As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSubGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
End Class
