Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents grdGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdGruposView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdGruposBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents cmdConversacion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtConversacion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grdDocumentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPreV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBandPreV As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdDocumentosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents slueDocPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueDocPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAñadirPreCli As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdDocumentosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewPedV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridViewAlbV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridViewFacV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPreV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPreVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdPedV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdFacV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdFacVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridGastos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridGastosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridGastosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents rgBeneficio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GridBandPedV As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandAlbV As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandFacV As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
