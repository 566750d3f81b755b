' Constructs the alert form by running designer initialization and then attaching a per-tile
' customization handler to the events tile view.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler
Imports NodaTime

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents grdEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents grdEventosView As DevExpress.XtraGrid.Views.Tile.TileView

    Private Eventos As New List(Of cEventos)
    Private gView As New DevExpress.XtraGrid.Views.Tile.TileView

    ''' <summary>
    ''' The handler is attached only after InitializeComponent, because grdEventosView is declared
    ''' without New and holds Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        AddHandler grdEventosView.ItemCustomize, New TileViewItemCustomizeEventHandler(AddressOf OnTileViewItemCustomize)

    End Sub

End Class
