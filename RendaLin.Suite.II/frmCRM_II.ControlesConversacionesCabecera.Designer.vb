Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridConversaciones As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridConversacionesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridConversacionesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridPagosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPagosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdAñadirPago As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelfono2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelfono1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavItem1 As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents TileNavItem2 As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents TileNavItem3 As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdEnviarEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboAcciones As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AccordionControlElement3 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement2 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement6 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents cmdAceptaGasto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboTipoDoc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdInfoVincular As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControlBarra As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents lblInfoTipoIvaDistinto As DevExpress.XtraEditors.LabelControl


    Friend WithEvents GridViewPreC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridViewPedC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridViewAlbC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
End Class
