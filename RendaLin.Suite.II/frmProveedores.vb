' Declares the controls of a DevExpress XtraForm and the private fields that hold its per-instance
' state. The controls are labels, buttons, search lookup editors, grid views, a check box, a
' navigation button and a scrollable container. The control fields are Friend WithEvents, so
' methods with Handles clauses bind to their events.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-bound
    ''' handlers from the old instance to the new one. While a field is Nothing, its handlers
    ''' receive no events.
    ''' </summary>
    Friend WithEvents nbWeb As NavButton
    Friend WithEvents LabelControl60 As LabelControl
    Friend WithEvents LabelControl34 As LabelControl
    Friend WithEvents LabelControl45 As LabelControl
    Friend WithEvents LabelControl36 As LabelControl
    Friend WithEvents cmdBancoCobro As SimpleButton
    Friend WithEvents LabelControl43 As LabelControl
    Friend WithEvents cmdBanco As SimpleButton
    Friend WithEvents cmdDomicilios As SimpleButton
    Friend WithEvents slueViewDomicilio As GridView
    Friend WithEvents slueBancoCobro As SearchLookUpEdit
    Friend WithEvents slueBancoCobroView As GridView
    Friend WithEvents LabelControl10 As LabelControl
    Friend WithEvents LabelControl9 As LabelControl
    Friend WithEvents LabelControl8 As LabelControl
    Friend WithEvents LabelControl7 As LabelControl
    Friend WithEvents LabelControl6 As LabelControl
    Friend WithEvents LabelControl22 As LabelControl
    Friend WithEvents LabelControl19 As LabelControl
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents LabelControl2 As LabelControl
    Friend WithEvents slueViewIdBanco As GridView
    Friend WithEvents LabelControl3 As LabelControl
    Friend WithEvents cmdTipoIva As SimpleButton
    Friend WithEvents SimpleButton2 As SimpleButton
    Friend WithEvents cmdMarcas As SimpleButton
    Friend WithEvents cmdAceptarMarca As SimpleButton
    Friend WithEvents cmdAceptarRefProv As SimpleButton
    Friend WithEvents cmdCancelarRefProv As SimpleButton
    Friend WithEvents LabelControl5 As LabelControl
    Friend WithEvents LabelControl16 As LabelControl
    Friend WithEvents LabelControl18 As LabelControl
    Friend WithEvents SimpleButton1 As SimpleButton
    Friend WithEvents chkCuentaEditable As CheckEdit
    ''' <summary>
    ''' This container shows scrollbars when its child controls extend past its visible area.
    ''' </summary>
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl

    ' Variables de clase
    ''' <summary>
    ''' Holds Nothing until assigned, so the same Nothing-versus-empty rule applies as for
    ''' SeleccionMov.
    ''' </summary>
    Private sTabla As String
    Private obRegistros As Funciones.struDatos
    ''' <summary>
    ''' It starts at 0 until assigned.
    ''' </summary>
    Private iPos As Integer
    Private SeleccionMov As String
    ''' <summary>
    ''' It starts at 0 until a value is assigned.
    ''' </summary>
    Private nCodigoProActual As Long ' Almacena el código del proveedor actual
    ''' <summary>
    ''' It starts as False until assigned.
    ''' </summary>
    Private bGridSoloconsulta As Boolean

End Class
