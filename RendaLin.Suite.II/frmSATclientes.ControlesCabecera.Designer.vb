Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public WithEvents lets code outside this assembly reach the toolbar. Assigning a new
    ''' instance moves any Handles-bound handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Public WithEvents CtlBarraMto As Informes.ctlBarraMtoFicheros
    ''' <summary>
    ''' Private, so only this class (in any of its partial files) can read or set the invoice
    ''' number. Other forms cannot reach it directly.
    ''' </summary>
    Private WithEvents txtNumFactura As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Public, unlike most editors here. Narrowing its access or renaming it affects any code
    ''' outside this class that sets the model.
    ''' </summary>
    Public WithEvents txtModelo As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMarca As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl99 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl98 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents lblEstado As DevExpress.XtraEditors.LabelControl
    Public WithEvents cboEstado As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents CtlBuscarDoc As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtRefFabricante As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNSerie As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDescri As DevExpress.XtraEditors.TextEdit

End Class
