' Supplies an unbound icon column for the auxiliary grid based on each row's stock sign, and fills
' the stock, cost and value boxes for one article in one warehouse.
Imports System.Data.OleDb
Imports DevExpress.Data
Imports Funciones

Partial Public Class frmEvolucionRef
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdAuxiliarView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdAuxiliarView.CustomUnboundColumnData
        If e.IsGetData Then
            Dim objColum As DevExpress.XtraGrid.Columns.GridColumn = grdAuxiliarView.Columns("numStock")
            Try
                If e.Column.FieldName = "imgImagen" Then
                    ' Each row gets one icon by the sign of numStock: negative gives the high
                    ' image as GIF bytes, zero the warning icon, positive the completed icon.
                    If grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, objColum) < 0 Then
                        Dim img As Image = My.Resources.Resources.high
                        ' The image is converted to bytes before it is disposed.
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(img,
                    System.Drawing.Imaging.ImageFormat.Gif)
                        img.Dispose()
                    End If
                    If grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, objColum) = 0 Then
                        e.Value = My.Resources.Resources.Warning_16x16
                    End If
                    If grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, objColum) > 0 Then
                        e.Value = My.Resources.Resources.Completado
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Sub InfoAlmacen(sRef As String,
                           nAlma As Integer)

        ' The table name comes from the warehouse number, so 3 gives Almacen3, and doubled quotes
        ' turn O'Neil into O''Neil.
        Dim strSql As String = "SELECT numStock FROM  Almacen" & CStr(nAlma) & " WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim regact As DataRow

        ' With no row the stock shows as zero.
        If dt.Rows.Count > 0 Then
            regact = dt.Rows(0)
            txtStockReal.EditValue = objFunciones.QuitarNuloN(regact("numStock"))
        Else
            txtStockReal.EditValue = 0.0
        End If

        slueAlmacen.EditValue = nAlma
        slueAlmacen.Focus()
        txtCoste.EditValue = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", sReferencia, Funciones.NumTipoDato.TextoCadena)

        ' Value is cost times stock, e.g. 2.5 × 4 = 10.
        txtValor.EditValue = objFunciones.QuitarNuloN(txtCoste.EditValue) * objFunciones.QuitarNuloN(txtStockReal.EditValue)
    End Sub
End Class
