' Fills the availability image column of the lines grid from each row's sDispo value, and lets
' Enter in the rental-days box trigger OK. A row reading "NO" shows the not-available mark,
' expands the availability panel once while the flag is unset, and reveals the check button; "SI"
' shows the completed icon.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.Office
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Export
Imports DevExpress.XtraScheduler
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports DevExpress.XtraRichEdit

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Once True, later "NO" rows no longer expand the availability panel; only this handler sets
    ''' it in the shown code.
    ''' </summary>
    Private bDispoDesplegado As Boolean = False

    Private Sub GridDetallesView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles gridDetallesView.CustomUnboundColumnData
        Dim theView As BandedGridView = TryCast(sender, BandedGridView)
        If e.IsGetData Then
            ' An exception while reading a row leaves that cell without an image and is not
            ' reported.
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then

                    ' The match is exact, so a row whose value is neither "NO" nor "SI" (for
                    ' example "no") gets no image.
                    If objFunciones.QuitarNulo(theView.GetListSourceRowCellValue(e.ListSourceRowIndex, theView.Columns("sDispo"))) = "NO" Then
                        'Desplegar el menú lateral
                        If Not bDispoDesplegado Then
                            Me.CtlBarraMtoGestion1.aceDisponibilidad.Expanded = True
                            bDispoDesplegado = True
                        End If
                        ' The panel is opened once each time the lines are loaded, so it stays closed if the user
                        ' closes it.
                        Me.CtlBarraMtoGestion1.cmdComprobarDispo.Visible = True

                        'Establecer Imagen 
                        e.Value = MarcaNoDisponible()
                    End If

                    If objFunciones.QuitarNulo(theView.GetListSourceRowCellValue(e.ListSourceRowIndex, theView.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If

                End If

            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub txtDiasAlq_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With an empty reference, Enter does nothing.
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            ' Focus moves to OK before its click handler runs, with the key event passed as its
            ' arguments.
            Me.btnOK_Click(sender, e)
        End If
    End Sub
End Class
