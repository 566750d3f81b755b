Partial Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlEventos))
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition8 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition9 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition10 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition11 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement21 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim SuperToolTip121 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem121 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem121 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip122 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem122 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem122 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip123 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem123 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem121 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem123 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip124 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem124 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem122 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem124 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip125 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem125 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem123 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem125 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip126 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem126 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem124 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem126 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip127 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem127 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem125 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem127 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip128 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem128 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem126 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem128 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip129 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem129 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem127 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem129 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip130 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem130 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem128 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem130 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip131 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem131 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem129 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem131 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip132 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem132 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem130 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem132 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip133 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem133 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem131 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem133 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip134 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem134 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem132 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem134 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim TileItemElement32 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement33 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement34 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.colstrNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrNumPedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfFechaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsLugar = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrObserva = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.slueTipoEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueTipoEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colfFechaEventoFin = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaRecogida = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaDevolucion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFecha = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaEntrega = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaSolicitud = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrNomCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.deFDevolucion = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.deFRecogida = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdActuCli = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCliPro = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCrear = New DevExpress.XtraEditors.SimpleButton()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLugar = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblFechaDevol = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.lblFechaInicio = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationFrameMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPageSalidas = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.lblpie = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPageNuevo = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelRetira = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDniRetira = New DevExpress.XtraEditors.TextEdit()
        Me.txtRetiradoPor = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlEnviarMaterialAlquilado1 = New ctlEnviarMaterialAlquilado()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelDetalles = New DevExpress.XtraEditors.PanelControl()
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar2 = New DevExpress.XtraEditors.SearchControl()
        Me.cmdAnularDetalles = New DevExpress.XtraEditors.SimpleButton()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGruposBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.slueEtapaH = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaHView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup10 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.hccEntregas = New DevExpress.XtraEditors.HtmlContentControl()
        Me.hccRecogidas = New DevExpress.XtraEditors.HtmlContentControl()
        Me.hccOrdenCargaLeidaTotal = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl5 = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaLeidaParcial = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl4 = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaSinLeer = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl3 = New DevExpress.XtraEditors.LabelControl()
        Me.hccPresupuestos = New DevExpress.XtraEditors.HtmlContentControl()
        Me.cmdMasivos = New DevExpress.XtraEditors.SimpleButton()
        Me.lbl2 = New DevExpress.XtraEditors.LabelControl()
        Me.hccAvisos = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.slueTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrameMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrameMAIN.SuspendLayout()
        Me.NavigationPageSalidas.SuspendLayout()
        Me.NavigationPageNuevo.SuspendLayout()
        CType(Me.txtTelRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDniRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRetiradoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetalles.SuspendLayout()
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ctlBuscar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.slueEtapaH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaHView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccEntregas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccRecogidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccOrdenCargaLeidaTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaLeidaTotal.SuspendLayout()
        CType(Me.hccOrdenCargaLeidaParcial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaLeidaParcial.SuspendLayout()
        CType(Me.hccOrdenCargaSinLeer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaSinLeer.SuspendLayout()
        CType(Me.hccPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccPresupuestos.SuspendLayout()
        CType(Me.hccAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccAvisos.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'colstrNombreCliente
        '
        Me.colstrNombreCliente.Caption = "Evento"
        Me.colstrNombreCliente.FieldName = "strNombreCliente"
        Me.colstrNombreCliente.Name = "colstrNombreCliente"
        Me.colstrNombreCliente.Visible = True
        Me.colstrNombreCliente.VisibleIndex = 0
        '
        'colstrNumPedido
        '
        Me.colstrNumPedido.Caption = "Nº Pedido"
        Me.colstrNumPedido.FieldName = "strNumPedido"
        Me.colstrNumPedido.Name = "colstrNumPedido"
        Me.colstrNumPedido.Visible = True
        Me.colstrNumPedido.VisibleIndex = 1
        '
        'colfFechaEvento
        '
        Me.colfFechaEvento.Caption = "Fecha Evento"
        Me.colfFechaEvento.FieldName = "fFechaEvento"
        Me.colfFechaEvento.Name = "colfFechaEvento"
        Me.colfFechaEvento.Visible = True
        Me.colfFechaEvento.VisibleIndex = 2
        '
        'colsLugar
        '
        Me.colsLugar.Caption = "Lugar"
        Me.colsLugar.FieldName = "sLugar"
        Me.colsLugar.Name = "colsLugar"
        Me.colsLugar.Visible = True
        Me.colsLugar.VisibleIndex = 3
        '
        'colstrObserva
        '
        Me.colstrObserva.Caption = "Cliente"
        Me.colstrObserva.FieldName = "strObserva"
        Me.colstrObserva.Name = "colstrObserva"
        Me.colstrObserva.Visible = True
        Me.colstrObserva.VisibleIndex = 4
        '
        'lblInfo
        '
        Me.lblInfo.AccessibleName = "NOCAMBIAR"
        Me.lblInfo.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfo.Appearance.Options.UseBackColor = True
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseForeColor = True
        Me.lblInfo.Appearance.Options.UseTextOptions = True
        Me.lblInfo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(22, 5)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(625, 31)
        Me.lblInfo.TabIndex = 1712
        Me.lblInfo.Text = "  SALIDAS DE MATERIAL POR EVENTO"
        '
        'Panel
        '
        Me.Panel.Controls.Add(Me.slueTipoEvento)
        Me.Panel.Controls.Add(Me.cmdFiltrar)
        Me.Panel.Controls.Add(Me.dtDeFecha)
        Me.Panel.Controls.Add(Me.dtAFecha)
        Me.Panel.Controls.Add(Me.SearchControl1)
        Me.Panel.Location = New System.Drawing.Point(12, 34)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(643, 45)
        Me.Panel.TabIndex = 1713
        '
        'slueTipoEvento
        '
        Me.slueTipoEvento.EditValue = " "
        Me.slueTipoEvento.Location = New System.Drawing.Point(393, 6)
        Me.slueTipoEvento.Name = "slueTipoEvento"
        Me.slueTipoEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.slueTipoEvento.Properties.AutoHeight = False
        Me.slueTipoEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoEvento.Properties.NullText = ""
        Me.slueTipoEvento.Properties.PopupView = Me.slueTipoEventoView
        Me.slueTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoEvento.Size = New System.Drawing.Size(143, 36)
        Me.slueTipoEvento.TabIndex = 1895
        '
        'slueTipoEventoView
        '
        Me.slueTipoEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueTipoEventoView.Name = "slueTipoEventoView"
        Me.slueTipoEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueTipoEventoView.OptionsView.ShowGroupPanel = False
        '
        'cmdFiltrar
        '
        Me.cmdFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFiltrar.Appearance.Options.UseFont = True
        Me.cmdFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("cmdFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFiltrar.Location = New System.Drawing.Point(541, 6)
        Me.cmdFiltrar.Name = "cmdFiltrar"
        Me.cmdFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdFiltrar.Size = New System.Drawing.Size(94, 36)
        Me.cmdFiltrar.TabIndex = 1894
        Me.cmdFiltrar.Text = "Actualizar"
        '
        'dtDeFecha
        '
        Me.dtDeFecha.EditValue = ""
        Me.dtDeFecha.EnterMoveNextControl = True
        Me.dtDeFecha.Location = New System.Drawing.Point(215, 6)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFecha.Properties.Appearance.Options.UseFont = True
        Me.dtDeFecha.Properties.AutoHeight = False
        Me.dtDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtDeFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDeFecha.Properties.EditFormat.FormatString = ""
        Me.dtDeFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtDeFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtDeFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDeFecha.Properties.UseReadOnlyAppearance = False
        Me.dtDeFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtDeFecha.TabIndex = 1891
        Me.dtDeFecha.Tag = "fecFechaSolicitud"
        Me.dtDeFecha.ToolTipTitle = "Fecha de Inicio"
        '
        'dtAFecha
        '
        Me.dtAFecha.EditValue = ""
        Me.dtAFecha.EnterMoveNextControl = True
        Me.dtAFecha.Location = New System.Drawing.Point(304, 6)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFecha.Properties.Appearance.Options.UseFont = True
        Me.dtAFecha.Properties.AutoHeight = False
        Me.dtAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtAFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAFecha.Properties.EditFormat.FormatString = ""
        Me.dtAFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtAFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtAFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAFecha.Properties.UseReadOnlyAppearance = False
        Me.dtAFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtAFecha.TabIndex = 1892
        Me.dtAFecha.Tag = "fecFechaEntrega"
        Me.dtAFecha.ToolTipTitle = "Fecha Fin"
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdEventos
        Me.SearchControl1.Location = New System.Drawing.Point(10, 6)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.SearchControl1.Properties.Client = Me.grdEventos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowMRUButton = True
        Me.SearchControl1.Size = New System.Drawing.Size(200, 36)
        Me.SearchControl1.TabIndex = 1707
        '
        'grdEventos
        '
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEventos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdEventos.Location = New System.Drawing.Point(0, 0)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(1892, 884)
        Me.grdEventos.TabIndex = 1715
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colstrNombreCliente, Me.colstrNumPedido, Me.colfFechaEvento, Me.colfFechaEventoFin, Me.colsLugar, Me.colstrObserva, Me.colfecFechaRecogida, Me.colfecFechaDevolucion, Me.colnumID, Me.colfecFecha, Me.colfecFechaEntrega, Me.colfecFechaSolicitud, Me.tvstrNomCliente})
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.HtmlImages = Me.svgImageCollection
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(93, 0, 0, 16)
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.None
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 22
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 10
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(5)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(460, 164)
        Me.grdEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(8)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        Me.grdEventosView.TileColumns.Add(TableColumnDefinition3)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        TableRowDefinition7.Length.Value = 31.0R
        TableRowDefinition8.Length.Value = 26.0R
        TableRowDefinition9.Length.Value = 16.0R
        TableRowDefinition10.Length.Value = 21.0R
        TableRowDefinition11.Length.Value = 11.0R
        Me.grdEventosView.TileRows.Add(TableRowDefinition7)
        Me.grdEventosView.TileRows.Add(TableRowDefinition8)
        Me.grdEventosView.TileRows.Add(TableRowDefinition9)
        Me.grdEventosView.TileRows.Add(TableRowDefinition10)
        Me.grdEventosView.TileRows.Add(TableRowDefinition11)
        TileViewItemElement16.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement16.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!)
        TileViewItemElement16.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement16.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement16.Appearance.Normal.Options.UseFont = True
        TileViewItemElement16.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement16.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement16.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement16.Column = Me.colstrNombreCliente
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement16.StretchHorizontal = True
        TileViewItemElement16.Text = "colstrNombreCliente"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.Width = 330
        TileViewItemElement17.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement17.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        TileViewItemElement17.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        TileViewItemElement17.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement17.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement17.Appearance.Normal.Options.UseFont = True
        TileViewItemElement17.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement17.Column = Me.colstrNumPedido
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement17.RowIndex = 3
        TileViewItemElement17.Text = "colstrNumPedido"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.TextLocation = New System.Drawing.Point(100, 0)
        TileViewItemElement17.Width = 100
        TileViewItemElement18.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement18.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        TileViewItemElement18.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement18.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement18.Appearance.Normal.Options.UseFont = True
        TileViewItemElement18.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement18.Column = Me.colfFechaEvento
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement18.RowIndex = 3
        TileViewItemElement18.Text = "colfFechaEvento"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.TextLocation = New System.Drawing.Point(-125, 0)
        TileViewItemElement18.Width = 100
        TileViewItemElement19.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement19.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        TileViewItemElement19.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement19.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement19.Appearance.Normal.Options.UseFont = True
        TileViewItemElement19.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement19.Column = Me.colsLugar
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement19.RowIndex = 1
        TileViewItemElement19.StretchHorizontal = True
        TileViewItemElement19.Text = "colsLugar"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.Width = 330
        TileViewItemElement20.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement20.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        TileViewItemElement20.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement20.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement20.Appearance.Normal.Options.UseFont = True
        TileViewItemElement20.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement20.Column = Me.colstrObserva
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement20.RowIndex = 2
        TileViewItemElement20.StretchHorizontal = True
        TileViewItemElement20.Text = "colstrNomCliente"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.Width = 330
        TileViewItemElement21.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement21.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TileViewItemElement21.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement21.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement21.Appearance.Normal.Options.UseFont = True
        TileViewItemElement21.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement21.Column = Me.colstrNombreCliente
        TileViewItemElement21.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement21.RowIndex = 4
        TileViewItemElement21.StretchHorizontal = True
        TileViewItemElement21.StretchVertical = True
        TileViewItemElement21.Text = "colstrNombreCliente"
        TileViewItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.Width = 330
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement16)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement17)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement18)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement19)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement20)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement21)
        '
        'colfFechaEventoFin
        '
        Me.colfFechaEventoFin.FieldName = "fFechaEventoFin"
        Me.colfFechaEventoFin.Name = "colfFechaEventoFin"
        Me.colfFechaEventoFin.Visible = True
        Me.colfFechaEventoFin.VisibleIndex = 5
        '
        'colfecFechaRecogida
        '
        Me.colfecFechaRecogida.FieldName = "fecFechaRecogida"
        Me.colfecFechaRecogida.Name = "colfecFechaRecogida"
        Me.colfecFechaRecogida.Visible = True
        Me.colfecFechaRecogida.VisibleIndex = 6
        '
        'colfecFechaDevolucion
        '
        Me.colfecFechaDevolucion.FieldName = "fecFechaDevolucion"
        Me.colfecFechaDevolucion.Name = "colfecFechaDevolucion"
        Me.colfecFechaDevolucion.Visible = True
        Me.colfecFechaDevolucion.VisibleIndex = 7
        '
        'colnumID
        '
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 8
        '
        'colfecFecha
        '
        Me.colfecFecha.FieldName = "fecFecha"
        Me.colfecFecha.Name = "colfecFecha"
        Me.colfecFecha.Visible = True
        Me.colfecFecha.VisibleIndex = 9
        '
        'colfecFechaEntrega
        '
        Me.colfecFechaEntrega.FieldName = "fecFechaEntrega"
        Me.colfecFechaEntrega.Name = "colfecFechaEntrega"
        Me.colfecFechaEntrega.Visible = True
        Me.colfecFechaEntrega.VisibleIndex = 10
        '
        'colfecFechaSolicitud
        '
        Me.colfecFechaSolicitud.FieldName = "fecFechaSolicitud"
        Me.colfecFechaSolicitud.Name = "colfecFechaSolicitud"
        Me.colfecFechaSolicitud.Visible = True
        Me.colfecFechaSolicitud.VisibleIndex = 11
        '
        'tvstrNomCliente
        '
        Me.tvstrNomCliente.Caption = "Cliente"
        Me.tvstrNomCliente.FieldName = "strNomCliente"
        Me.tvstrNomCliente.Name = "tvstrNomCliente"
        Me.tvstrNomCliente.Visible = True
        Me.tvstrNomCliente.VisibleIndex = 12
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("Conversaciones", CType(resources.GetObject("svgImageCollection.Conversaciones"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Adjuntos", "image://svgimages/business objects/bo_fileattachment.svg")
        Me.svgImageCollection.Add("Evento", CType(resources.GetObject("svgImageCollection.Evento"), DevExpress.Utils.Svg.SvgImage))
        '
        'deFDevolucion
        '
        Me.deFDevolucion.EditValue = ""
        Me.deFDevolucion.EnterMoveNextControl = True
        Me.deFDevolucion.Location = New System.Drawing.Point(832, 170)
        Me.deFDevolucion.Name = "deFDevolucion"
        Me.deFDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFDevolucion.Properties.Appearance.Options.UseFont = True
        Me.deFDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.DisplayFormat.FormatString = ""
        Me.deFDevolucion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFDevolucion.Properties.EditFormat.FormatString = ""
        Me.deFDevolucion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFDevolucion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFDevolucion.Properties.UseReadOnlyAppearance = False
        Me.deFDevolucion.Size = New System.Drawing.Size(171, 46)
        Me.deFDevolucion.TabIndex = 1717
        Me.deFDevolucion.Tag = ""
        Me.deFDevolucion.ToolTipTitle = "Fecha de Devolución"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.Location = New System.Drawing.Point(604, 174)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(215, 37)
        Me.LabelControl27.TabIndex = 1716
        Me.LabelControl27.Text = "Fecha Devolución:"
        '
        'deFRecogida
        '
        Me.deFRecogida.EditValue = ""
        Me.deFRecogida.EnterMoveNextControl = True
        Me.deFRecogida.Location = New System.Drawing.Point(405, 170)
        Me.deFRecogida.Name = "deFRecogida"
        Me.deFRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFRecogida.Properties.Appearance.Options.UseFont = True
        Me.deFRecogida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.DisplayFormat.FormatString = ""
        Me.deFRecogida.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFRecogida.Properties.EditFormat.FormatString = ""
        Me.deFRecogida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFRecogida.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFRecogida.Properties.UseReadOnlyAppearance = False
        Me.deFRecogida.Size = New System.Drawing.Size(171, 46)
        Me.deFRecogida.TabIndex = 1714
        Me.deFRecogida.Tag = ""
        Me.deFRecogida.ToolTipTitle = "Fecha de Recogida"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.Location = New System.Drawing.Point(175, 173)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(192, 37)
        Me.LabelControl28.TabIndex = 1715
        Me.LabelControl28.Text = "Fecha Recogida:"
        '
        'cmdActuCli
        '
        Me.cmdActuCli.ImageOptions.Image = CType(resources.GetObject("cmdActuCli.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdActuCli.Location = New System.Drawing.Point(129, 31)
        Me.cmdActuCli.Name = "cmdActuCli"
        Me.cmdActuCli.Size = New System.Drawing.Size(40, 33)
        ToolTipTitleItem121.Text = "Acción:"
        ToolTipItem121.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem121.LeftIndent = 6
        ToolTipItem121.Text = "Recargar Clientes"
        SuperToolTip121.Items.Add(ToolTipTitleItem121)
        SuperToolTip121.Items.Add(ToolTipItem121)
        Me.cmdActuCli.SuperTip = SuperToolTip121
        Me.cmdActuCli.TabIndex = 1712
        '
        'cmdCliPro
        '
        Me.cmdCliPro.ImageOptions.Image = CType(resources.GetObject("cmdCliPro.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCliPro.Location = New System.Drawing.Point(83, 31)
        Me.cmdCliPro.Name = "cmdCliPro"
        Me.cmdCliPro.Size = New System.Drawing.Size(40, 33)
        ToolTipTitleItem122.Text = "Acción:"
        ToolTipItem122.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem122.Appearance.Options.UseImage = True
        ToolTipItem122.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem122.LeftIndent = 6
        ToolTipItem122.Text = "Alta Clientes"
        SuperToolTip122.Items.Add(ToolTipTitleItem122)
        SuperToolTip122.Items.Add(ToolTipItem122)
        Me.cmdCliPro.SuperTip = SuperToolTip122
        Me.cmdCliPro.TabIndex = 1711
        '
        'cmdCrear
        '
        Me.cmdCrear.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrear.Appearance.Options.UseFont = True
        Me.cmdCrear.Appearance.Options.UseTextOptions = True
        Me.cmdCrear.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCrear.ImageOptions.Image = CType(resources.GetObject("cmdCrear.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCrear.Location = New System.Drawing.Point(1177, 173)
        Me.cmdCrear.Name = "cmdCrear"
        Me.cmdCrear.Size = New System.Drawing.Size(294, 222)
        Me.cmdCrear.TabIndex = 1656
        Me.cmdCrear.Text = "CREAR EVENTO + PRESUPUESTO + PEDIDO"
        '
        'slueEspacio
        '
        Me.slueEspacio.EditValue = " "
        Me.slueEspacio.Location = New System.Drawing.Point(405, 525)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEspacio.Properties.Appearance.Options.UseFont = True
        Me.slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEspacio.Properties.NullText = ""
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Size = New System.Drawing.Size(603, 46)
        Me.slueEspacio.TabIndex = 1655
        '
        'slueEspacioView
        '
        Me.slueEspacioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEspacioView.Name = "slueEspacioView"
        Me.slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEspacioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(175, 244)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(73, 37)
        Me.LabelControl5.TabIndex = 1654
        Me.LabelControl5.Text = "Etapa:"
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(405, 241)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Size = New System.Drawing.Size(603, 46)
        Me.slueGrupos.TabIndex = 1653
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(175, 528)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(96, 37)
        Me.LabelControl9.TabIndex = 1652
        Me.LabelControl9.Text = "Espacio:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(175, 315)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(192, 37)
        Me.LabelControl8.TabIndex = 1649
        Me.LabelControl8.Text = "Nombre Evento:"
        '
        'txtLugar
        '
        Me.txtLugar.Location = New System.Drawing.Point(405, 450)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Properties.Appearance.Options.UseFont = True
        Me.txtLugar.Size = New System.Drawing.Size(598, 46)
        Me.txtLugar.TabIndex = 1645
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(405, 312)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Size = New System.Drawing.Size(603, 46)
        Me.txtNombre.TabIndex = 1648
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(175, 457)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(73, 37)
        Me.LabelControl10.TabIndex = 1647
        Me.LabelControl10.Text = "Lugar:"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(175, 386)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(147, 37)
        Me.LabelControl21.TabIndex = 1651
        Me.LabelControl21.Text = "Tipo Evento:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(175, 599)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(97, 37)
        Me.LabelControl12.TabIndex = 1650
        Me.LabelControl12.Text = "Usuario:"
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(405, 383)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Size = New System.Drawing.Size(598, 46)
        Me.slueEvento.TabIndex = 1644
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(405, 596)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Size = New System.Drawing.Size(603, 46)
        Me.slueUsuario.TabIndex = 1646
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(175, 31)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(89, 37)
        Me.LabelControl13.TabIndex = 1643
        Me.LabelControl13.Text = "Cliente:"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(832, 99)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDevol.Size = New System.Drawing.Size(171, 46)
        Me.dtFechaDevol.TabIndex = 1642
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha Fin"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = " "
        Me.slueNombre.Location = New System.Drawing.Point(405, 28)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Size = New System.Drawing.Size(598, 46)
        Me.slueNombre.TabIndex = 1641
        Me.slueNombre.ToolTip = "Nombre"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'lblFechaDevol
        '
        Me.lblFechaDevol.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaDevol.Appearance.Options.UseFont = True
        Me.lblFechaDevol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFechaDevol.Location = New System.Drawing.Point(604, 103)
        Me.lblFechaDevol.Name = "lblFechaDevol"
        Me.lblFechaDevol.Size = New System.Drawing.Size(116, 37)
        Me.lblFechaDevol.TabIndex = 1640
        Me.lblFechaDevol.Text = "Fecha Fin:"
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(405, 99)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(171, 46)
        Me.dtFechaInicio.TabIndex = 1638
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaInicio.Appearance.Options.UseFont = True
        Me.lblFechaInicio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFechaInicio.Location = New System.Drawing.Point(175, 102)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(145, 37)
        Me.lblFechaInicio.TabIndex = 1639
        Me.lblFechaInicio.Text = "Fecha Inicio:"
        '
        'NavigationFrameMAIN
        '
        Me.NavigationFrameMAIN.AccessibleName = "NOCAMBIAR"
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPageSalidas)
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPageNuevo)
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrameMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrameMAIN.Location = New System.Drawing.Point(0, 82)
        Me.NavigationFrameMAIN.Name = "NavigationFrameMAIN"
        Me.NavigationFrameMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPageSalidas, Me.NavigationPageNuevo, Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationFrameMAIN.SelectedPage = Me.NavigationPageSalidas
        Me.NavigationFrameMAIN.Size = New System.Drawing.Size(1892, 904)
        Me.NavigationFrameMAIN.TabIndex = 1597
        Me.NavigationFrameMAIN.Text = "NavigationFrame2"
        Me.NavigationFrameMAIN.TransitionAnimationProperties.FrameCount = 5
        Me.NavigationFrameMAIN.TransitionAnimationProperties.FrameInterval = 10
        '
        'NavigationPageSalidas
        '
        Me.NavigationPageSalidas.Caption = "NavigationPageSalidas"
        Me.NavigationPageSalidas.Controls.Add(Me.grdEventos)
        Me.NavigationPageSalidas.Controls.Add(Me.lblpie)
        Me.NavigationPageSalidas.Name = "NavigationPageSalidas"
        Me.NavigationPageSalidas.Size = New System.Drawing.Size(1892, 904)
        '
        'lblpie
        '
        Me.lblpie.AccessibleName = "NOCAMBIAR"
        Me.lblpie.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblpie.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpie.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblpie.Appearance.Options.UseBackColor = True
        Me.lblpie.Appearance.Options.UseFont = True
        Me.lblpie.Appearance.Options.UseForeColor = True
        Me.lblpie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblpie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblpie.Location = New System.Drawing.Point(0, 884)
        Me.lblpie.Name = "lblpie"
        Me.lblpie.Size = New System.Drawing.Size(1892, 20)
        Me.lblpie.TabIndex = 1716
        '
        'NavigationPageNuevo
        '
        Me.NavigationPageNuevo.Caption = "NavigationPageNuevo"
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl1)
        Me.NavigationPageNuevo.Controls.Add(Me.txtTelRetira)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl14)
        Me.NavigationPageNuevo.Controls.Add(Me.txtDniRetira)
        Me.NavigationPageNuevo.Controls.Add(Me.txtRetiradoPor)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl11)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl7)
        Me.NavigationPageNuevo.Controls.Add(Me.deFDevolucion)
        Me.NavigationPageNuevo.Controls.Add(Me.cmdCliPro)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl27)
        Me.NavigationPageNuevo.Controls.Add(Me.lblFechaInicio)
        Me.NavigationPageNuevo.Controls.Add(Me.txtLugar)
        Me.NavigationPageNuevo.Controls.Add(Me.deFRecogida)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl8)
        Me.NavigationPageNuevo.Controls.Add(Me.dtFechaInicio)
        Me.NavigationPageNuevo.Controls.Add(Me.txtNombre)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl28)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl9)
        Me.NavigationPageNuevo.Controls.Add(Me.lblFechaDevol)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl10)
        Me.NavigationPageNuevo.Controls.Add(Me.cmdActuCli)
        Me.NavigationPageNuevo.Controls.Add(Me.slueGrupos)
        Me.NavigationPageNuevo.Controls.Add(Me.slueNombre)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl21)
        Me.NavigationPageNuevo.Controls.Add(Me.dtFechaDevol)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl5)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl13)
        Me.NavigationPageNuevo.Controls.Add(Me.LabelControl12)
        Me.NavigationPageNuevo.Controls.Add(Me.slueEspacio)
        Me.NavigationPageNuevo.Controls.Add(Me.slueUsuario)
        Me.NavigationPageNuevo.Controls.Add(Me.slueEvento)
        Me.NavigationPageNuevo.Controls.Add(Me.cmdCrear)
        Me.NavigationPageNuevo.Name = "NavigationPageNuevo"
        Me.NavigationPageNuevo.Size = New System.Drawing.Size(1892, 904)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1892, 20)
        Me.LabelControl1.TabIndex = 1766
        '
        'txtTelRetira
        '
        Me.txtTelRetira.Location = New System.Drawing.Point(725, 752)
        Me.txtTelRetira.Name = "txtTelRetira"
        Me.txtTelRetira.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelRetira.Properties.Appearance.Options.UseFont = True
        Me.txtTelRetira.Size = New System.Drawing.Size(278, 46)
        Me.txtTelRetira.TabIndex = 1726
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(672, 757)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(47, 37)
        Me.LabelControl14.TabIndex = 1725
        Me.LabelControl14.Text = "TEL."
        '
        'txtDniRetira
        '
        Me.txtDniRetira.EditValue = ""
        Me.txtDniRetira.Location = New System.Drawing.Point(405, 752)
        Me.txtDniRetira.Name = "txtDniRetira"
        Me.txtDniRetira.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDniRetira.Properties.Appearance.Options.UseFont = True
        Me.txtDniRetira.Size = New System.Drawing.Size(244, 46)
        Me.txtDniRetira.TabIndex = 1724
        '
        'txtRetiradoPor
        '
        Me.txtRetiradoPor.Location = New System.Drawing.Point(405, 689)
        Me.txtRetiradoPor.Name = "txtRetiradoPor"
        Me.txtRetiradoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetiradoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRetiradoPor.Size = New System.Drawing.Size(598, 46)
        Me.txtRetiradoPor.TabIndex = 1723
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(175, 757)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(64, 37)
        Me.LabelControl11.TabIndex = 1722
        Me.LabelControl11.Text = "D.N.I."
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(175, 694)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(155, 37)
        Me.LabelControl7.TabIndex = 1720
        Me.LabelControl7.Text = "Retirado por:"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlEnviarMaterialAlquilado1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1892, 904)
        '
        'CtlEnviarMaterialAlquilado1
        '
        Me.CtlEnviarMaterialAlquilado1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlEnviarMaterialAlquilado1.Location = New System.Drawing.Point(0, 0)
        Me.CtlEnviarMaterialAlquilado1.Name = "CtlEnviarMaterialAlquilado1"
        Me.CtlEnviarMaterialAlquilado1.Size = New System.Drawing.Size(1892, 904)
        Me.CtlEnviarMaterialAlquilado1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.PanelDetalles)
        Me.NavigationPage2.Controls.Add(Me.grdGrupos)
        Me.NavigationPage2.Controls.Add(Me.PanelBuscar)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1892, 904)
        '
        'PanelDetalles
        '
        Me.PanelDetalles.Controls.Add(Me.GridDetalles)
        Me.PanelDetalles.Controls.Add(Me.PanelControl4)
        Me.PanelDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetalles.Location = New System.Drawing.Point(0, 473)
        Me.PanelDetalles.Name = "PanelDetalles"
        Me.PanelDetalles.Size = New System.Drawing.Size(1892, 431)
        Me.PanelDetalles.TabIndex = 1723
        Me.PanelDetalles.Visible = False
        '
        'GridDetalles
        '
        Me.GridDetalles.AllowDrop = True
        Me.GridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalles.Location = New System.Drawing.Point(2, 42)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.Size = New System.Drawing.Size(1888, 387)
        Me.GridDetalles.TabIndex = 1720
        Me.GridDetalles.UseEmbeddedNavigator = True
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        '
        'GridDetallesView
        '
        Me.GridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridDetallesBand})
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        Me.GridDetallesView.OptionsFind.FindDelay = 100
        Me.GridDetallesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridDetallesView.OptionsFind.SearchInPreview = True
        Me.GridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridDetallesBand
        '
        Me.GridDetallesBand.Caption = "GridBand1"
        Me.GridDetallesBand.Name = "GridDetallesBand"
        Me.GridDetallesBand.VisibleIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.ctlBuscar2)
        Me.PanelControl4.Controls.Add(Me.cmdAnularDetalles)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1888, 40)
        Me.PanelControl4.TabIndex = 2244
        '
        'ctlBuscar2
        '
        Me.ctlBuscar2.Client = Me.GridDetalles
        Me.ctlBuscar2.Location = New System.Drawing.Point(29, 5)
        Me.ctlBuscar2.Name = "ctlBuscar2"
        Me.ctlBuscar2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar2.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar2.Properties.AutoHeight = False
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem123.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem123.Text = "Activar Filtros"
        ToolTipItem123.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip123.Items.Add(ToolTipTitleItem123)
        SuperToolTip123.Items.Add(ToolTipSeparatorItem121)
        SuperToolTip123.Items.Add(ToolTipItem123)
        EditorButtonImageOptions17.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem124.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem124.Text = "Exportar a Excel"
        ToolTipItem124.Text = "Exporta la Rejilla a Excel"
        SuperToolTip124.Items.Add(ToolTipTitleItem124)
        SuperToolTip124.Items.Add(ToolTipSeparatorItem122)
        SuperToolTip124.Items.Add(ToolTipItem124)
        EditorButtonImageOptions18.ImageUri.Uri = "Save"
        EditorButtonImageOptions18.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem125.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem125.Text = "Guardar Rejilla"
        ToolTipItem125.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip125.Items.Add(ToolTipTitleItem125)
        SuperToolTip125.Items.Add(ToolTipSeparatorItem123)
        SuperToolTip125.Items.Add(ToolTipItem125)
        EditorButtonImageOptions19.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions19.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem126.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem126.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem126.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip126.Items.Add(ToolTipTitleItem126)
        SuperToolTip126.Items.Add(ToolTipSeparatorItem124)
        SuperToolTip126.Items.Add(ToolTipItem126)
        EditorButtonImageOptions20.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions20.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem127.Text = "Agrupar Celdas"
        ToolTipItem127.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem127.Text = "Combina las Celdas de igual Valor"
        SuperToolTip127.Items.Add(ToolTipTitleItem127)
        SuperToolTip127.Items.Add(ToolTipSeparatorItem125)
        SuperToolTip127.Items.Add(ToolTipItem127)
        EditorButtonImageOptions21.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem128.Text = "Quitar Filtros"
        ToolTipItem128.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem128.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip128.Items.Add(ToolTipTitleItem128)
        SuperToolTip128.Items.Add(ToolTipSeparatorItem126)
        SuperToolTip128.Items.Add(ToolTipItem128)
        Me.ctlBuscar2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip123, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip124, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip125, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, SuperToolTip126, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, SuperToolTip127, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, SuperToolTip128, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar2.Properties.Client = Me.GridDetalles
        Me.ctlBuscar2.Properties.FindDelay = 100
        Me.ctlBuscar2.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar2.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar2.Properties.ShowSearchButton = False
        Me.ctlBuscar2.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar2.TabIndex = 2243
        '
        'cmdAnularDetalles
        '
        Me.cmdAnularDetalles.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnularDetalles.Appearance.Options.UseFont = True
        Me.cmdAnularDetalles.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularDetalles.Location = New System.Drawing.Point(317, 7)
        Me.cmdAnularDetalles.Name = "cmdAnularDetalles"
        Me.cmdAnularDetalles.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAnularDetalles.Size = New System.Drawing.Size(73, 23)
        Me.cmdAnularDetalles.TabIndex = 1744
        Me.cmdAnularDetalles.Text = "Anular"
        '
        'grdGrupos
        '
        Me.grdGrupos.AllowDrop = True
        Me.grdGrupos.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdGrupos.Location = New System.Drawing.Point(0, 63)
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.Size = New System.Drawing.Size(1892, 410)
        Me.grdGrupos.TabIndex = 1721
        Me.grdGrupos.UseEmbeddedNavigator = True
        Me.grdGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdGruposView})
        Me.grdGrupos.Visible = False
        '
        'grdGruposView
        '
        Me.grdGruposView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdGruposBand})
        Me.grdGruposView.GridControl = Me.grdGrupos
        Me.grdGruposView.Name = "grdGruposView"
        Me.grdGruposView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdGruposView.OptionsFind.FindDelay = 100
        Me.grdGruposView.OptionsView.ShowGroupPanel = False
        '
        'grdGruposBand
        '
        Me.grdGruposBand.Name = "grdGruposBand"
        Me.grdGruposBand.VisibleIndex = 0
        '
        'PanelBuscar
        '
        Me.PanelBuscar.Controls.Add(Me.slueEtapaH)
        Me.PanelBuscar.Controls.Add(Me.dtFechaFin)
        Me.PanelBuscar.Controls.Add(Me.dtFecha)
        Me.PanelBuscar.Controls.Add(Me.btnFiltrar)
        Me.PanelBuscar.Controls.Add(Me.ctlBuscar)
        Me.PanelBuscar.Controls.Add(Me.LabelControl2)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1892, 63)
        Me.PanelBuscar.TabIndex = 1722
        '
        'slueEtapaH
        '
        Me.slueEtapaH.EditValue = " "
        Me.slueEtapaH.Location = New System.Drawing.Point(531, 21)
        Me.slueEtapaH.Name = "slueEtapaH"
        Me.slueEtapaH.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueEtapaH.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaH.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueEtapaH.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaH.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaH.Properties.AutoHeight = False
        Me.slueEtapaH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaH.Properties.NullText = ""
        Me.slueEtapaH.Properties.PopupView = Me.slueEtapaHView
        Me.slueEtapaH.Properties.ShowClearButton = False
        Me.slueEtapaH.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaH.Size = New System.Drawing.Size(334, 36)
        Me.slueEtapaH.TabIndex = 2249
        '
        'slueEtapaHView
        '
        Me.slueEtapaHView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaHView.Name = "slueEtapaHView"
        Me.slueEtapaHView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaHView.OptionsView.ShowGroupPanel = False
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(427, 21)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaFin.TabIndex = 2248
        Me.dtFechaFin.Tag = ""
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(339, 21)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha.TabIndex = 2247
        Me.dtFecha.Tag = ""
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Appearance.Options.UseFont = True
        Me.btnFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("btnFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFiltrar.Location = New System.Drawing.Point(885, 21)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFiltrar.Size = New System.Drawing.Size(94, 36)
        Me.btnFiltrar.TabIndex = 2246
        Me.btnFiltrar.Text = "Actualizar"
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdGrupos
        Me.ctlBuscar.Location = New System.Drawing.Point(22, 21)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions22.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions22.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem129.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem129.Text = "Activar Filtros"
        ToolTipItem129.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip129.Items.Add(ToolTipTitleItem129)
        SuperToolTip129.Items.Add(ToolTipSeparatorItem127)
        SuperToolTip129.Items.Add(ToolTipItem129)
        EditorButtonImageOptions23.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions23.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem130.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem130.Text = "Exportar a Excel"
        ToolTipItem130.Text = "Exporta la Rejilla a Excel"
        SuperToolTip130.Items.Add(ToolTipTitleItem130)
        SuperToolTip130.Items.Add(ToolTipSeparatorItem128)
        SuperToolTip130.Items.Add(ToolTipItem130)
        EditorButtonImageOptions24.ImageUri.Uri = "Save"
        EditorButtonImageOptions24.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem131.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem131.Text = "Guardar Rejilla"
        ToolTipItem131.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip131.Items.Add(ToolTipTitleItem131)
        SuperToolTip131.Items.Add(ToolTipSeparatorItem129)
        SuperToolTip131.Items.Add(ToolTipItem131)
        EditorButtonImageOptions25.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions25.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem132.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem132.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem132.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip132.Items.Add(ToolTipTitleItem132)
        SuperToolTip132.Items.Add(ToolTipSeparatorItem130)
        SuperToolTip132.Items.Add(ToolTipItem132)
        EditorButtonImageOptions26.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions26.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem133.Text = "Agrupar Celdas"
        ToolTipItem133.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem133.Text = "Combina las Celdas de igual Valor"
        SuperToolTip133.Items.Add(ToolTipTitleItem133)
        SuperToolTip133.Items.Add(ToolTipSeparatorItem131)
        SuperToolTip133.Items.Add(ToolTipItem133)
        EditorButtonImageOptions27.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem134.Text = "Quitar Filtros"
        ToolTipItem134.ImageOptions.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ToolTipItem134.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip134.Items.Add(ToolTipTitleItem134)
        SuperToolTip134.Items.Add(ToolTipSeparatorItem132)
        SuperToolTip134.Items.Add(ToolTipItem134)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, SuperToolTip129, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, SuperToolTip130, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, SuperToolTip131, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, SuperToolTip132, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, SuperToolTip133, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, SuperToolTip134, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar.Properties.Client = Me.grdGrupos
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 36)
        Me.ctlBuscar.TabIndex = 2243
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1888, 20)
        Me.LabelControl2.TabIndex = 2250
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TileItem1.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement32.Text = "SALIDAS MATERIAL POR EVENTO"
        Me.TileItem1.Elements.Add(TileItemElement32)
        Me.TileItem1.Id = 19
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem1.Name = "TileItem1"
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem2.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement33.Text = "DEVOLUCIÓN DE MATERIAL"
        Me.TileItem2.Elements.Add(TileItemElement33)
        Me.TileItem2.Id = 20
        Me.TileItem2.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem2.Name = "TileItem2"
        Me.TileItem2.Visible = False
        '
        'TileGroup10
        '
        Me.TileGroup10.Items.Add(Me.TileItem2)
        Me.TileGroup10.Name = "TileGroup10"
        '
        'TileItem3
        '
        Me.TileItem3.AppearanceItem.Normal.BackColor = System.Drawing.Color.Olive
        Me.TileItem3.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TileItem3.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem3.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement34.Text = "HISTÓRICO PEDIDOS"
        Me.TileItem3.Elements.Add(TileItemElement34)
        Me.TileItem3.Id = 21
        Me.TileItem3.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem3.Name = "TileItem3"
        '
        'hccEntregas
        '
        Me.hccEntregas.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccEntregas.HtmlTemplate.Styles = resources.GetString("hccEntregas.HtmlTemplate.Styles")
        Me.hccEntregas.HtmlTemplate.Template = resources.GetString("hccEntregas.HtmlTemplate.Template")
        Me.hccEntregas.Location = New System.Drawing.Point(947, 5)
        Me.hccEntregas.Name = "hccEntregas"
        Me.hccEntregas.Size = New System.Drawing.Size(155, 77)
        Me.hccEntregas.TabIndex = 2309
        Me.hccEntregas.TabStop = False
        '
        'hccRecogidas
        '
        Me.hccRecogidas.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccRecogidas.HtmlTemplate.Styles = resources.GetString("hccRecogidas.HtmlTemplate.Styles")
        Me.hccRecogidas.HtmlTemplate.Template = resources.GetString("hccRecogidas.HtmlTemplate.Template")
        Me.hccRecogidas.Location = New System.Drawing.Point(790, 5)
        Me.hccRecogidas.Name = "hccRecogidas"
        Me.hccRecogidas.Size = New System.Drawing.Size(155, 77)
        Me.hccRecogidas.TabIndex = 2308
        Me.hccRecogidas.TabStop = False
        '
        'hccOrdenCargaLeidaTotal
        '
        Me.hccOrdenCargaLeidaTotal.Controls.Add(Me.lbl5)
        Me.hccOrdenCargaLeidaTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaLeidaTotal.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaLeidaTotal.HtmlTemplate.Styles")
        Me.hccOrdenCargaLeidaTotal.HtmlTemplate.Template = resources.GetString("hccOrdenCargaLeidaTotal.HtmlTemplate.Template")
        Me.hccOrdenCargaLeidaTotal.Location = New System.Drawing.Point(633, 5)
        Me.hccOrdenCargaLeidaTotal.Name = "hccOrdenCargaLeidaTotal"
        Me.hccOrdenCargaLeidaTotal.Size = New System.Drawing.Size(155, 77)
        Me.hccOrdenCargaLeidaTotal.TabIndex = 2304
        Me.hccOrdenCargaLeidaTotal.TabStop = False
        '
        'lbl5
        '
        Me.lbl5.AccessibleName = "NOCAMBIAR"
        Me.lbl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Appearance.Options.UseFont = True
        Me.lbl5.Appearance.Options.UseTextOptions = True
        Me.lbl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl5.Location = New System.Drawing.Point(78, 40)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(0, 25)
        Me.lbl5.TabIndex = 2299
        '
        'hccOrdenCargaLeidaParcial
        '
        Me.hccOrdenCargaLeidaParcial.Controls.Add(Me.lbl4)
        Me.hccOrdenCargaLeidaParcial.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaLeidaParcial.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaLeidaParcial.HtmlTemplate.Styles")
        Me.hccOrdenCargaLeidaParcial.HtmlTemplate.Template = resources.GetString("hccOrdenCargaLeidaParcial.HtmlTemplate.Template")
        Me.hccOrdenCargaLeidaParcial.Location = New System.Drawing.Point(476, 5)
        Me.hccOrdenCargaLeidaParcial.Name = "hccOrdenCargaLeidaParcial"
        Me.hccOrdenCargaLeidaParcial.Size = New System.Drawing.Size(155, 77)
        Me.hccOrdenCargaLeidaParcial.TabIndex = 2305
        Me.hccOrdenCargaLeidaParcial.TabStop = False
        '
        'lbl4
        '
        Me.lbl4.AccessibleName = "NOCAMBIAR"
        Me.lbl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Appearance.Options.UseFont = True
        Me.lbl4.Appearance.Options.UseTextOptions = True
        Me.lbl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl4.Location = New System.Drawing.Point(77, 40)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(0, 25)
        Me.lbl4.TabIndex = 2300
        '
        'hccOrdenCargaSinLeer
        '
        Me.hccOrdenCargaSinLeer.Controls.Add(Me.lbl3)
        Me.hccOrdenCargaSinLeer.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaSinLeer.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaSinLeer.HtmlTemplate.Styles")
        Me.hccOrdenCargaSinLeer.HtmlTemplate.Template = resources.GetString("hccOrdenCargaSinLeer.HtmlTemplate.Template")
        Me.hccOrdenCargaSinLeer.Location = New System.Drawing.Point(319, 5)
        Me.hccOrdenCargaSinLeer.Name = "hccOrdenCargaSinLeer"
        Me.hccOrdenCargaSinLeer.Size = New System.Drawing.Size(155, 77)
        Me.hccOrdenCargaSinLeer.TabIndex = 2306
        Me.hccOrdenCargaSinLeer.TabStop = False
        '
        'lbl3
        '
        Me.lbl3.AccessibleName = "NOCAMBIAR"
        Me.lbl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Appearance.Options.UseFont = True
        Me.lbl3.Appearance.Options.UseTextOptions = True
        Me.lbl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl3.Location = New System.Drawing.Point(78, 40)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(0, 25)
        Me.lbl3.TabIndex = 2298
        '
        'hccPresupuestos
        '
        Me.hccPresupuestos.Controls.Add(Me.cmdMasivos)
        Me.hccPresupuestos.Controls.Add(Me.lbl2)
        Me.hccPresupuestos.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccPresupuestos.HtmlTemplate.Styles = resources.GetString("hccPresupuestos.HtmlTemplate.Styles")
        Me.hccPresupuestos.HtmlTemplate.Template = resources.GetString("hccPresupuestos.HtmlTemplate.Template")
        Me.hccPresupuestos.Location = New System.Drawing.Point(162, 5)
        Me.hccPresupuestos.Name = "hccPresupuestos"
        Me.hccPresupuestos.Size = New System.Drawing.Size(155, 77)
        Me.hccPresupuestos.TabIndex = 2302
        '
        'cmdMasivos
        '
        Me.cmdMasivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMasivos.Appearance.Options.UseFont = True
        Me.cmdMasivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdMasivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMasivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMasivos.Location = New System.Drawing.Point(119, 5)
        Me.cmdMasivos.Name = "cmdMasivos"
        Me.cmdMasivos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMasivos.Size = New System.Drawing.Size(21, 24)
        Me.cmdMasivos.TabIndex = 1895
        Me.cmdMasivos.Text = "Actualizar"
        Me.cmdMasivos.ToolTip = "Devolución Masiva"
        '
        'lbl2
        '
        Me.lbl2.AccessibleName = "NOCAMBIAR"
        Me.lbl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Appearance.Options.UseFont = True
        Me.lbl2.Appearance.Options.UseTextOptions = True
        Me.lbl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl2.Location = New System.Drawing.Point(78, 40)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(0, 25)
        Me.lbl2.TabIndex = 1695
        '
        'hccAvisos
        '
        Me.hccAvisos.Controls.Add(Me.lbl1)
        Me.hccAvisos.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccAvisos.HtmlTemplate.Styles = resources.GetString("hccAvisos.HtmlTemplate.Styles")
        Me.hccAvisos.HtmlTemplate.Template = resources.GetString("hccAvisos.HtmlTemplate.Template")
        Me.hccAvisos.Location = New System.Drawing.Point(5, 5)
        Me.hccAvisos.Name = "hccAvisos"
        Me.hccAvisos.Size = New System.Drawing.Size(155, 77)
        Me.hccAvisos.TabIndex = 2303
        '
        'lbl1
        '
        Me.lbl1.AccessibleName = "NOCAMBIAR"
        Me.lbl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Appearance.Options.UseFont = True
        Me.lbl1.Appearance.Options.UseTextOptions = True
        Me.lbl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl1.Location = New System.Drawing.Point(78, 40)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(0, 25)
        Me.lbl1.TabIndex = 1696
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.lblInfo)
        Me.PanelControl1.Controls.Add(Me.Panel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1892, 82)
        Me.PanelControl1.TabIndex = 1701
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.hccEntregas)
        Me.PanelControl2.Controls.Add(Me.hccAvisos)
        Me.PanelControl2.Controls.Add(Me.hccOrdenCargaLeidaTotal)
        Me.PanelControl2.Controls.Add(Me.hccPresupuestos)
        Me.PanelControl2.Controls.Add(Me.hccOrdenCargaLeidaParcial)
        Me.PanelControl2.Controls.Add(Me.hccRecogidas)
        Me.PanelControl2.Controls.Add(Me.hccOrdenCargaSinLeer)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(776, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1114, 78)
        Me.PanelControl2.TabIndex = 1717
        '
        'frmControlEventos
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1892, 986)
        Me.Controls.Add(Me.NavigationFrameMAIN)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmControlEventos"
        Me.Text = "Control Eventos"
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        CType(Me.slueTipoEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrameMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrameMAIN.ResumeLayout(False)
        Me.NavigationPageSalidas.ResumeLayout(False)
        Me.NavigationPageNuevo.ResumeLayout(False)
        Me.NavigationPageNuevo.PerformLayout()
        CType(Me.txtTelRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDniRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRetiradoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetalles.ResumeLayout(False)
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.ctlBuscar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.slueEtapaH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaHView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccEntregas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccRecogidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccOrdenCargaLeidaTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaLeidaTotal.ResumeLayout(False)
        Me.hccOrdenCargaLeidaTotal.PerformLayout()
        CType(Me.hccOrdenCargaLeidaParcial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaLeidaParcial.ResumeLayout(False)
        Me.hccOrdenCargaLeidaParcial.PerformLayout()
        CType(Me.hccOrdenCargaSinLeer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaSinLeer.ResumeLayout(False)
        Me.hccOrdenCargaSinLeer.PerformLayout()
        CType(Me.hccPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccPresupuestos.ResumeLayout(False)
        Me.hccPresupuestos.PerformLayout()
        CType(Me.hccAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccAvisos.ResumeLayout(False)
        Me.hccAvisos.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
