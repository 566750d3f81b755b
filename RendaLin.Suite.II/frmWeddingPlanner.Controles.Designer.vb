Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts

Partial Public Class frmWeddingPlanner
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedas1 As ctlBusquedas
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents grdGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPreV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPreVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdPedV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPedVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAlbV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdFacV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdFacVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdPreC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPreCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdPedC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPedCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAlbC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdFacC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdFacCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdGruposView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdGruposBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Public WithEvents CtlBarraMto As ctlBarraMtoFicheros
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtContacto As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtWeddingPlanner As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Private WithEvents txtWeb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtTelContacto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbweb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
End Class
