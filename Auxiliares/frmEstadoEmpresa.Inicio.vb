' Declares part of a DevExpress XtraForm, with a text edit, two search controls, a label and four
' arrays of monthly totals; the constructor runs InitializeComponent.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents CtlBuscarEvol As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Each array holds 13 Single values, indices 0 to 12, because VB array declarations give the
    ''' upper bound.
    ''' </summary>
    Dim TotMesG(12) As Single
    Dim TotMesV(12) As Single
    Dim TotMesC(12) As Single
    Dim TotMesE(12) As Single

    Public Sub New()
        InitializeComponent()

    End Sub

End Class
