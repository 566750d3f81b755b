Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtClave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkFreelance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtAsistentesCurso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFecHastaLaboral As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueProfesion2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueProfesion2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdNominas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdNominasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdNominasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents CtlBuscarDoc As DevExpress.XtraEditors.SearchControl
    Public WithEvents CtlBuscarNom As DevExpress.XtraEditors.SearchControl
    Public WithEvents ctlBuscar3 As DevExpress.XtraEditors.SearchControl
    Public WithEvents ctlBuscar4 As DevExpress.XtraEditors.SearchControl
    Public WithEvents ctlBuscar5 As DevExpress.XtraEditors.SearchControl
    Public WithEvents ctlBuscar6 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl19 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Public WithEvents SearchControl2 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAdjuntarPDFRev As DevExpress.XtraEditors.SimpleButton
End Class
