' Declares the controls of a DevExpress form built around two banded grids, with record-stepping
' buttons, review accept and cancel buttons, linking buttons and an inactive check box, plus
' private fields for a position, a selection, a folder identifier and first-time flags that the
' form's event code shares.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, any method with a Handles clause on this view is attached
    ''' or detached automatically whenever the field is assigned.
    ''' </summary>
    Friend WithEvents grdDocumentosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdDocumentosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl15 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueDocPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents nbFacturasC As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This grid control, with its banded view and band declared below, forms the second banded
    ''' grid next to the documents grid.
    ''' </summary>
    Friend WithEvents GridVtosPro As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridVtosProView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueVtoPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridVtosProBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdOKRevision As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelRevi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdVincularVto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVincularFacCom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkInactivo As DevExpress.XtraEditors.CheckEdit

    ' CONSULTA Y MANTENIMIENTO DE LA TABLA VEHICULOS
    Private obRegistros As Funciones.struDatos

    ''' <summary>
    ''' As an Integer field it holds 0 until some code assigns it.
    ''' </summary>
    Private iPos As Integer
    ''' <summary>
    ''' String fields start as Nothing rather than holding text, so code that calls methods on it
    ''' before it is assigned would throw.
    ''' </summary>
    Private SeleccionMov As String

    Private sIdGoogleDriveVehiculos As String

    ''' <summary>
    ''' Starts False, so the grid is not flagged read-only unless code sets it.
    ''' </summary>
    Private bGridSoloconsulta As Boolean

    ''' <summary>
    ''' Both first-time flags start False, as every Boolean field does in Visual Basic.
    ''' </summary>
    Private bPrimeraVezDocuEven As Boolean
    Private bPrimeraVezVto As Boolean
End Class
