' Drives which document lists the control loads, and reacts to the toolbar toggles and grid events
' around them. A LimeGreen back colour marks a navigation element or button as switched on, so the
' colour itself is the state that CargarDocumentos and the toggle handlers read and write. Each
' toggle (linked documents, pending only, archived) flips its own state and then calls
' CargarDocumentos again to refresh the lists. Grid double-clicks, focus changes and cell styling
' are handled here, and the delegates and structure define the control's event signatures and its
' table and field configuration.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTreeList.Demos
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Cargamos los diferentes Tipos de Documento
    Public Sub CargarDocumentos()

        ' Each element is tested on its own, so several green elements load several document kinds
        ' in turn, sales first and then purchases; if none is green, nothing is loaded.
        If nbPreV.Appearance.BackColor = Color.LimeGreen Then PresupuestoV()
        If nbPedV.Appearance.BackColor = Color.LimeGreen Then PedidoV()
        If nbAlbV.Appearance.BackColor = Color.LimeGreen Then AlbaranV()
        If nbFacV.Appearance.BackColor = Color.LimeGreen Then FacturaV()

        If nbPreC.Appearance.BackColor = Color.LimeGreen Then PresupuestoC()
        If nbPedC.Appearance.BackColor = Color.LimeGreen Then PedidoC()
        If nbAlbC.Appearance.BackColor = Color.LimeGreen Then AlbaranC()
        If nbFacC.Appearance.BackColor = Color.LimeGreen Then FacturaC()
    End Sub
    ''' <summary>
    ''' Switching on sets the text to the hide wording and the colour to LimeGreen; clicking again
    ''' restores the transparent look, so the colour test on the next click always sees the current
    ''' state.
    ''' </summary>
    Private Sub cmdIncluirVinculos_Click(sender As Object, e As EventArgs) Handles cmdIncluirVinculos.Click

        If cmdIncluirVinculos.Appearance.BackColor <> Color.LimeGreen Then
            cmdIncluirVinculos.Text = "Ocultar Documentos Vinculados"
            cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
            cmdIncluirVinculos.Appearance.ForeColor = Color.White
        Else
            cmdIncluirVinculos.Text = "Incluir Documentos Vinculados"
            cmdIncluirVinculos.Appearance.BackColor = Color.Transparent
            cmdIncluirVinculos.Appearance.ForeColor = Color.DimGray
        End If

        CargarDocumentos()
        scBuscar.Focus()
    End Sub

    Private Sub cmdSoloPend_Click(sender As Object, e As EventArgs) Handles cmdSoloPend.Click

        ' The event is raised before the colour is toggled, so a handler that reads cmdSoloPend's
        ' colour still sees the state from before this click.
        RaiseEvent EventoSoloPendientes()

        If cmdSoloPend.Appearance.BackColor <> Color.LimeGreen Then
            cmdSoloPend.Text = "Mostrar Todos"
            cmdSoloPend.Appearance.BackColor = Color.LimeGreen
            cmdSoloPend.Appearance.ForeColor = Color.White
        Else
            cmdSoloPend.Text = "Mostrar Sólo Pendientes"
            cmdSoloPend.Appearance.BackColor = Color.Transparent
            cmdSoloPend.Appearance.ForeColor = Color.DimGray
        End If

        CargarDocumentos()
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Moving the focus to another row closes any detail rows that were expanded.
    ''' </summary>
    Private Sub BandedGridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles BandedGridView1.FocusedRowObjectChanged
        BandedGridView1.CollapseAllDetails()
    End Sub
    Private Sub chkArchivados_CheckedChanged(sender As Object, e As EventArgs) Handles chkArchivados.CheckedChanged

        ' bArchivado is set before the reload so that CargarDocumentos runs with the new value;
        ' groups are expanded only after the reload.
        If chkArchivados.Checked = True Then
            bArchivado = 1
        Else
            bArchivado = 0
        End If

        CargarDocumentos()
        scBuscar.Focus()
        BandedGridView1.ExpandAllGroups()

    End Sub
    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle

        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        ' Only the ImpPend column is styled. A pending amount of 150 (or -20) paints the cell red
        ' with white text, while 0 leaves the default look.
        If e.Column.FieldName = "ImpPend" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub
    ''' <summary>
    ''' Views 2 to 6 all raise the same parameterless event, so a subscriber cannot tell from the
    ''' event which view was double-clicked.
    ''' </summary>
    Private Sub BandedGridView2_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView2.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub
    Private Sub BandedGridView3_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView3.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub
    Private Sub BandedGridView4_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView4.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView5_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView5.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView6_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView6.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        ' Editing is enabled and the element hidden, so the change is one-way; nothing in this
        ' code turns editing back off or shows the element again.
        BandedGridView1.OptionsBehavior.Editable = True
        nbEditarRejilla.Visible = False
    End Sub

    Public Delegate Sub ClickAlbCEventHandler()
    Public Delegate Sub ClickAlbVEventHandler()
    Public Delegate Sub ClickFacCEventHandler()
    Public Delegate Sub ClickFacVEventHandler()
    Public Delegate Sub ClickPedCEventHandler()
    Public Delegate Sub ClickPedVEventHandler()
    Public Delegate Sub ClickPreCEventHandler()
    Public Delegate Sub ClickPreVEventHandler()
    ''' <summary>
    ''' Most handlers take no arguments; the grid-related ones pass the DevExpress sender and event
    ''' args through unchanged.
    ''' </summary>
    Public Delegate Sub EventoCustomDrawColumnHeaderEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs)
    Public Delegate Sub EventoDobleClickEventHandler()
    Public Delegate Sub EventoFocusedRowChangedEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
    Public Delegate Sub EventoKeyDownEventHandler(sender As Object, e As KeyEventArgs)
    Public Delegate Sub EventoRowClickEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
    Public Delegate Sub EventoSoloPendientesEventHandler()
    Public Delegate Sub EventonbDocEventHandler(e As String)

    ''' <summary>
    ''' Holds table and field names as plain strings: for each document kind (Pre, Ped, Alb, Fac) a
    ''' table, a Con table and a line-id field, then shared field names and the Vtos table.
    ''' </summary>
    Public Structure IniCtlDocs

        Public sTablaPre As String
        Public sTablaConPre As String
        Public sIdLineaPre As String

        Public sTablaPed As String
        Public sTablaConPed As String
        Public sIdLineaPed As String

        Public sTablaAlb As String
        Public sTablaConAlb As String
        Public sIdLineaAlb As String

        Public sTablaFac As String
        Public sTablaConFac As String
        Public sIdLineaFac As String

        Public sNombreCampoCliPro As String
        Public sNombrePrecio As String
        Public sNombreCampoCdCliPro As String

        Public sTablaVtos As String

    End Structure

End Class
