Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

' Edición de varias filas a la vez: con bMultiSele, el valor escrito en una celda de una fila
' seleccionada pasa a la misma columna de las demás filas seleccionadas.
' NoPasarMas queda a True antes de cada copia, para que el CellValueChanged del formulario sepa
' que ese cambio viene de aquí (lo pone a False y no lo vuelve a procesar).
Public Class clsSeleccionMultipleGrid

    Public bMultiSele As Boolean
    Public NoPasarMas As Boolean
    Private WithEvents vista As GridView
    Private bCopiando As Boolean

    Public Sub New(ByVal view As GridView)
        vista = view
        view.OptionsSelection.MultiSelect = True
    End Sub

    Private Sub vista_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles vista.CellValueChanged
        If Not bMultiSele OrElse bCopiando OrElse e.Column Is Nothing OrElse vista.SelectedRowsCount < 2 OrElse Not vista.IsRowSelected(e.RowHandle) Then Exit Sub
        bCopiando = True
        Try
            For Each h As Integer In vista.GetSelectedRows()
                If h <> e.RowHandle AndAlso h >= 0 Then
                    NoPasarMas = True
                    vista.SetRowCellValue(h, e.Column, e.Value)
                End If
            Next
        Finally
            NoPasarMas = False
            bCopiando = False
        End Try
    End Sub

End Class
