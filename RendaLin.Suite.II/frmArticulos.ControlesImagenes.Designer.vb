Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CtlMovimientos1 As ctlMovimientos
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAlmacen As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents chkRevision As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaActu As DevExpress.XtraEditors.DateEdit
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkSubAlquiler As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkConsumibles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNoDispo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBloqOrdenCarga As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBloqOrdenCarga As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIncluirTodosPreLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIncluirPreArtiLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIncluirPreLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CtlGoogleDrive1 As ctlGoogleDrive
    Friend WithEvents BarCodeControl1 As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationInfo As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabNavigationImagenes As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlGaleriaImagenes1 As ctlGaleriaImagenes
    Friend WithEvents TabNavigationGD As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents bccQR As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents chkNoPasarOrdenCarga As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents imgMini As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkPack As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkCompraVenta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Private WithEvents txtTarifa1Ult As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPVPUlt As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTarifa4Ult As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTarifa3Ult As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTarifa2Ult As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
End Class
