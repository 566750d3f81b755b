<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents NavigationFrameDetalle As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDescuentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdAddReferencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAddPack As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbTecnicos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAddTransporte As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdOcultarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlResumenIva1 As ctlResumenIva
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTipoIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRecalcularIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboRegiIva As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents memRepreLegal As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdBuscarContrato As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage20 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage13 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage21 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents chkPortesPagados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCerrado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblOrdenCarga As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage11 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstProcesos As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents NavigationFramePie As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents cmdBaseImpDto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVerResumen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage17 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents NavigationAltasRef As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage9 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBenefMB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnTransporte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnularBanco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBanco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDomicilios As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRepre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFormaPago As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueFormaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportistaRec As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportistaRec As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueRepresentante As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueBancoCobro As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueBancoCobroView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelAltasRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPesoRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUniCaja As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMinimoVenta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMinimoCompra As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUndMedi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelGrupos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMantener As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSubGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdGruposDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfoDtos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdF7Ref As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPorDto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents seTarifa As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrupoDiasAlq As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueCoeficientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCoeficientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdCancelAlta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdSalirDetalles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavigationPage7 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCategoria As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picVerFirma As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmdCrear2FacDePresu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnActuFechas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblUltimoNum As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents picCerrado As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCrm As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbContrato As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbFirma As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbWeb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfoPendientes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCrearVariosPed As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdCrearFacDePresu As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCategorizar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane8 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton1 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblAlquiler As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkImpreso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdFicha As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCambioEmpresa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAltaCliPro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCliPro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbActuNomCliente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbHojaActuaciones As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkEnviado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TileNavPane4 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents btnCambiarSerie As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDuplicarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVersiones As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavigationFrameDatos As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage12 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents TileNavPane6 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbClasi As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents memNotasInfo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NavigationPage22 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents cboTiporRodajeRO As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TileNavPane7 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbVolverDatos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl103 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtEnvio As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtRecogida As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDGridDetallesView As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents gridDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblInfoOrganizarLineas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelOrganizarLin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkEnviamos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueSerieElegida As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieElegidaView As DevExpress.XtraGrid.Views.Grid.GridView

    Private struControlArticulo As frmPresupuestosClientes.struControlArt
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private obRegistros As Funciones.struDatos
    Private iPos As Integer
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    Private bMoverLineasActivado As Boolean
    Private sFormulaDto As String
    Private sGrupoRef As String
    Private sSubGrupoRef As String
    Private bCrearVersion As Boolean
    Private eCol As DevExpress.XtraGrid.Columns.GridColumn
    Private eRow As Integer
    Public bPresuOtroCliCRM As Boolean
    Private nRow As Integer
    Private sColActiva As String
    Private nCodCliProActual As Long
    Private nNumLineaDocumento As Long
    Private bIntrRefPosicion As Boolean
    Private bNoCerrar As Boolean
    Private nIdLineaUpdate As Long
    Private bNoCambiar As Boolean
    Private bInicializaRejillaBusqueda As Boolean
    Private nCantiOLD As Single
    Private IdLineaLote As Long
    Private nPosicionnNumLineaDocumento As Long
    Private bBuscarMultiItem As Boolean
    Private bNoPasar As Boolean
    Private bNoCalcuPresuDispoActual As Boolean
    Private nIdAlmacen As Integer
End Class
