Partial Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Private WithEvents grdEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents grdEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Private WithEvents TileOperarios As DevExpress.XtraGrid.GridControl
    Private WithEvents TileViewOperarios As DevExpress.XtraGrid.Views.Tile.TileView
    Public WithEvents scOperarios As DevExpress.XtraEditors.SearchControl
    Private WithEvents TileEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents TileEventosView As DevExpress.XtraGrid.Views.Tile.TileView
End Class
