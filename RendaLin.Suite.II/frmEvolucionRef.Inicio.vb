' Holds the form's public, event-bound DevExpress editors and a public integer that starts at 1;
' the constructor runs InitializeComponent.
Partial Public Class frmEvolucionRef
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents ctlBuscar1 As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Initialised before the constructor body runs, so it is already 1 when InitializeComponent
    ''' executes.
    ''' </summary>
    Public nAlma As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
