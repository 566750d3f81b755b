Imports DevExpress.XtraGrid.Views.Grid

' Selección de filas con casillas en una rejilla. La casilla de cada fila y su campo bolSelected van a la
' par (los formularios leen bolSelected y SelectedRowsCount); si los datos no lo tienen, se les añade.
Public Class GridCheckMarksSelection

    Private Const sCampo As String = "bolSelected"
    Protected WithEvents vista As GridView
    Private bSincronizando As Boolean

    Public Sub New(ByVal view As GridView)
        vista = view
        view.OptionsSelection.MultiSelect = True
        view.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        AñadirCampo()
        bSincronizando = True
        For h As Integer = 0 To view.RowCount - 1
            If Marcada(h) Then view.SelectRow(h)
        Next
        bSincronizando = False
    End Sub

    ' Da a la tabla de datos un bolSelected Boolean (sin marcar) y a la vista su columna de casillas.
    Private Sub AñadirCampo()
        Dim dt As DataTable = TryCast(vista.DataSource, DataTable)
        If dt Is Nothing AndAlso TypeOf vista.DataSource Is DataView Then dt = CType(vista.DataSource, DataView).Table
        If dt Is Nothing AndAlso vista.RowCount > 0 AndAlso vista.GetDataRow(0) IsNot Nothing Then dt = vista.GetDataRow(0).Table
        If dt Is Nothing Then Exit Sub
        If Not dt.Columns.Contains(sCampo) Then
            dt.Columns.Add(sCampo, GetType(Boolean)).DefaultValue = False
            For Each r As DataRow In dt.Rows
                Dim bSinCambios As Boolean = r.RowState = DataRowState.Unchanged
                r(sCampo) = False
                If bSinCambios Then r.AcceptChanges()
            Next
        End If
        If Not TieneCampo() Then
            Dim col = vista.Columns.AddField(sCampo)
            col.Caption = " "
            col.Width = 30
            col.VisibleIndex = 0
        End If
    End Sub

    Private Sub vista_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vista.DataSourceChanged
        AñadirCampo()
    End Sub

    Private Function TieneCampo() As Boolean
        Return vista.Columns(sCampo) IsNot Nothing
    End Function

    Private Function Marcada(ByVal h As Integer) As Boolean
        Return TieneCampo() AndAlso CStr(objFun.QuitarNulo(vista.GetRowCellValue(h, sCampo))).ToLower = "true"
    End Function

    Public Sub ClearSelection()
        vista.ClearSelection()
        Sincronizar()
    End Sub

    Private Sub vista_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vista.SelectionChanged
        Sincronizar()
    End Sub

    ' Pasa la selección de la rejilla al campo bolSelected de cada fila.
    Private Sub Sincronizar()
        If bSincronizando OrElse Not TieneCampo() Then Exit Sub
        bSincronizando = True
        For h As Integer = 0 To vista.RowCount - 1
            If vista.IsRowSelected(h) <> Marcada(h) Then vista.SetRowCellValue(h, sCampo, vista.IsRowSelected(h))
        Next
        bSincronizando = False
    End Sub

    ' Marcar o desmarcar la casilla bolSelected selecciona o quita la fila.
    Private Sub vista_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles vista.CellValueChanged
        If bSincronizando OrElse e.Column Is Nothing OrElse e.Column.FieldName <> sCampo Then Exit Sub
        bSincronizando = True
        If Marcada(e.RowHandle) Then vista.SelectRow(e.RowHandle) Else vista.UnselectRow(e.RowHandle)
        bSincronizando = False
    End Sub

End Class

' La misma selección con casillas para una rejilla GridView.
Public Class GridCheckMarksSelectionGridView
    Inherits GridCheckMarksSelection

    Public Sub New(ByVal view As GridView)
        MyBase.New(view)
    End Sub

End Class
