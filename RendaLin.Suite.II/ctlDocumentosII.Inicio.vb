' Declares the control's search box, navigation buttons and labels, and prepares the banded
' document grid on load: unless the connection state is 0, it turns on the auto-filter row, links
' the search box to the grid, attaches event handlers to each view and hides vertical lines.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents tnpDocProve As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents nbPreC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPedC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAlbC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents lblInfoDoc As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblPro As DevExpress.XtraEditors.LabelControl

    Public bArchivado As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ctlDocumentos_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With state 0, none of the grid setup below runs.
        If Conexion.State = 0 Then Exit Sub

        BandedGridView1.OptionsView.ShowAutoFilterRow = True



        ' Binds scBuscar to BandedGridView1 under the key "ctlDocumentosII".
        objBuscarGrid.InicializaControlBuscar(GridControl, BandedGridView1, "ctlDocumentosII", scBuscar, False)

        For Each vista As BandedGridView In GridControl.ViewCollection
            ' Each view gets its own handler object, but the field keeps only the last one
            ' created.
            clsColorearRejilla = New clsEventosBANDEDGRID(vista, False)
        Next

        BandedGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

    End Sub

End Class
