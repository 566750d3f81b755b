' Declares the form's editor fields, set up at construction and bound to shared helpers on load.
' Each measure (Portes, PorBene, Beneficio, TotalCoste, TotalVenta) has four text boxes, one per
' suffix Fac, Alb, Ped and Pre. The constructor sets the form's flags before building controls.
' The Load handler initializes the form, then attaches scBuscar to the grdAuxiliar grid.
Partial Public Class frmControlVentas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets handlers on this class subscribe to these editors through Handles clauses.
    ''' </summary>
    Public WithEvents txtPortesFac As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortesAlb As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortesPed As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortesPre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorBeneFac As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorBeneAlb As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorBenePed As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorBenePre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBeneficioAlb As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBeneficioFac As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBeneficioPre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBeneficioPed As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalCosteAlb As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalCosteFac As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalCostePre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalCostePed As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalVentaAlb As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalVentaFac As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalVentaPre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalVentaPed As DevExpress.XtraEditors.TextEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' The three fields are assigned before InitializeComponent runs, so they already hold these
    ''' values while the controls are built.
    ''' </summary>
    Public Sub New()
        sCampoCodigo = "numPrecioCoste"
        bNoCerrar = False
        bCanceloCambio = False
        InitializeComponent()
    End Sub

    Private Sub frmControlVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' This runs after InicializaForm, so the search control is attached only once the form
        ' setup has finished.
        objBuscarGrid.InicializaControlBuscar(Me.grdAuxiliar, Me.grdAuxiliarView, Me.Name, scBuscar, True)
    End Sub

End Class
