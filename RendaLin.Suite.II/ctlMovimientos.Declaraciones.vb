' Declares a group of configuration strings, a set of event signatures, and two toggle-button
' handlers for a movements grid control. Each toggle button keeps its on/off state only in its own
' background colour. Each click flips that colour and the caption, then reloads the movements
' through CargarMovimientos and returns focus to the grid.
Imports DevExpress.XtraEditors

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaraciones"
    ''' <summary>
    ''' Plain string holder with no logic. Each of the Pre, Ped, Alb and Fac suffixes gets three
    ''' names: a table, a second table, and a line-id field. It also carries client/supplier field
    ''' names, a price name and a Vtos table name.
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
#End Region
#Region "Funciones"
#End Region
#Region "Eventos del Control"
    ''' <summary>
    ''' Parameterless click signatures, eight in all: one for each of the four suffixes paired with
    ''' C or V.
    ''' </summary>
    Public Delegate Sub ClickAlbCEventHandler()
    Public Delegate Sub ClickAlbVEventHandler()
    Public Delegate Sub ClickFacCEventHandler()
    Public Delegate Sub ClickFacVEventHandler()
    Public Delegate Sub ClickPedCEventHandler()
    Public Delegate Sub ClickPedVEventHandler()
    Public Delegate Sub ClickPreCEventHandler()
    Public Delegate Sub ClickPreVEventHandler()
    ''' <summary>
    ''' These match the argument lists of the DevExpress grid events with similar names, so received
    ''' grid arguments can be passed on unchanged.
    ''' </summary>
    Public Delegate Sub EventoRowClickEventHandler(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
    Public Delegate Sub EventoCustomDrawColumnHeaderEventHandler(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs)
    Public Delegate Sub EventoDobleClickEventHandler()
    Public Delegate Sub EventoFocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
    Public Delegate Sub EventoKeyDownEventHandler(ByVal sender As Object, ByVal e As KeyEventArgs)
    Public Delegate Sub EventonbDocEventHandler(ByVal e As String)
#End Region
#Region "Eventos de Pantalla"
    Private Sub cmdIncluirVinculos_Click(sender As Object, e As EventArgs) Handles cmdIncluirVinculos.Click
        ' The colour is the state flag. Any colour other than LimeGreen counts as off, so the
        ' first click always switches the toggle on, whatever colour it started with.
        If cmdIncluirVinculos.Appearance.BackColor <> Color.LimeGreen Then
            cmdIncluirVinculos.Text = "Ocultar Documentos Vinculados"
            cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
            cmdIncluirVinculos.Appearance.ForeColor = Color.White
        Else
            cmdIncluirVinculos.Text = "Incluir Documentos Vinculados"
            cmdIncluirVinculos.Appearance.BackColor = Color.Transparent
            cmdIncluirVinculos.Appearance.ForeColor = Color.DimGray
        End If
        ' The reload runs after the state change, so it sees the button's new colour and caption.
        CargarMovimientos()
        GridControl.Focus()
    End Sub

    Private Sub cmdSoloPend_Click(sender As Object, e As EventArgs) Handles cmdSoloPend.Click
        ' Same colour-as-state toggle as the linked-documents button, kept independently.
        If cmdSoloPend.Appearance.BackColor <> Color.LimeGreen Then
            cmdSoloPend.Text = "Mostrar Todos"
            cmdSoloPend.Appearance.BackColor = Color.LimeGreen
            cmdSoloPend.Appearance.ForeColor = Color.White
        Else
            cmdSoloPend.Text = "Mostrar Sólo Pendientes"
            cmdSoloPend.Appearance.BackColor = Color.Transparent
            cmdSoloPend.Appearance.ForeColor = Color.DimGray
        End If
        CargarMovimientos()
        GridControl.Focus()
    End Sub
#End Region

End Class
