Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueFormaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueTransportistaRec As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportistaRec As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueBancoCobroView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueBancoCobro As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueViewRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueRepresentante As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents cboGrupoDoc As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents txtRealizadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdF7Ref As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabPane1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdDisponibilidad As DevExpress.XtraGrid.GridControl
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
    Friend WithEvents cmdGruposDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblInfoDtos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPorDto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents seTarifa As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrupoDiasAlq As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit

End Class
