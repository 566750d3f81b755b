' Designer-managed part of a DevExpress form that declares the form's state fields and releases
' the designer's component container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The only public field, so code outside the form can read or set it directly.
    ''' </summary>
    Public strNumPedido As String
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private GridCheckGroupGridview As Funciones.GridCheckMarksSelectionGridView
    Private sInfoPedidos As String
    Private bPrimeraVez As Boolean
    Private nCdProve As Long
    Private sNumPedido As String
    Private bNoCalcuPresuDispoActual As Boolean
    Private bPrimeraVezview As Boolean
    Private bPrimeraPre As Boolean
    Private bPrimeraPed As Boolean
    Private bPrimeraAlb As Boolean
    Private bPrimeraPedProve As Boolean
    Private bPrimeraAlbProve As Boolean
    Private bPrimeraVezAlq As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose; during finalization, when disposing
        ' is False, they are left alone, and the Nothing check covers a form with no designer
        ' components.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Called last and unconditionally so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
