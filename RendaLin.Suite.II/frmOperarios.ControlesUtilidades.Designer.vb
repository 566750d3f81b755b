Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl40 As LabelControl
    Friend WithEvents RatingControl1 As DevExpress.XtraEditors.RatingControl
    Friend WithEvents NavigationUtilidades As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents GridEventos As GridControl
    Friend WithEvents GridEventosView As Views.BandedGrid.BandedGridView
    Friend WithEvents GridEvventosBand As Views.BandedGrid.GridBand
    Friend WithEvents grdLaboral As GridControl
    Friend WithEvents grdLaboralView As Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand3 As Views.BandedGrid.GridBand
    Friend WithEvents LabelControl33 As LabelControl
    Friend WithEvents LabelControl34 As LabelControl
    Friend WithEvents LabelControl35 As LabelControl
    Friend WithEvents LabelControl32 As LabelControl
    Friend WithEvents LabelControl37 As LabelControl
    Friend WithEvents LabelControl38 As LabelControl
    Friend WithEvents txtDescriTrabajo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTipoTrabajo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboTipoContrato As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtModelo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdCancelLaboral As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOKLaboral As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdCursos As GridControl
    Friend WithEvents grdCursosView As Views.BandedGrid.BandedGridView
    Friend WithEvents grdCursosBand As Views.BandedGrid.GridBand
    Friend WithEvents txtDescriLaboral As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFecLaboral As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl29 As LabelControl
    Friend WithEvents LabelControl30 As LabelControl
    Friend WithEvents cmdCancelarCursos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOKCursos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdRevMedica As GridControl
    Friend WithEvents grdRevMedicaView As Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand5 As Views.BandedGrid.GridBand
    Friend WithEvents txtDescriRevisiones As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFecRevisiones As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl46 As LabelControl
    Friend WithEvents LabelControl47 As LabelControl
    Friend WithEvents cmdCancelmedica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOKmedica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NavigationPage7 As DevExpress.XtraBars.Navigation.NavigationPage
End Class
