' Fills an unbound grid column with an availability icon for each detail row, read from the row's
' sDispo value. When a row is unavailable, it also expands the bar's availability group and shows
' its check command. Pressing Enter in the rental-days box runs the OK handler.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Word
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.Mask

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only the GetData pass is handled, once per cell the grid asks for.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        'Pintamos el icono de estado de disponibilidad.
        If e.IsGetData Then
            Try
                If (e.Column.FieldName = "imgNoDisponibles") Then
                    ' The bar is changed only as a side effect of the grid asking for an
                    ' unavailable row's cell.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        e.Value = MarcaNoDisponible()
                        'Expandimos el botón.
                        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
                        CtlBarraMtoGestion1.cmdComprobarDispo.Visible = True
                    End If
                    ' Any sDispo other than NO or SI sets no icon.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is ignored while txtReferencia is empty.
            If (txtReferencia.Text = "") Then
                Exit Sub
            End If
            btnOK.Focus()
            ' The OK handler is called directly with this key event's arguments, after focus moves
            ' to btnOK.
            btnOK_Click(sender, e)
        End If
    End Sub
End Class
