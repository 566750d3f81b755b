' Moves keyboard focus through the concept entry fields, writes each edit in grdEstrategiaView
' straight back to its EstrategiaComercial row, and paints marker images into two grids. The edit
' handler first saves the changed field. When price, cost or number of sales changed, it then
' recomputes unit profit and the totals, saves them in a second UPDATE and copies them into the
' row, so the grid matches the table without a reload. The two drawing handlers let the grid paint
' a cell normally and then draw an image on top of it.
Imports DevExpress.XtraEditors.Controls

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Closing the group lookup, then pressing Enter in the concept field and in the sale price
    ''' field, carries focus through the concept, the number of sales and the OK button, so a
    ''' concept can be entered from the keyboard alone.
    ''' </summary>
    Private Sub slueGrupos_Closed(sender As Object, e As ClosedEventArgs) Handles slueGrupos.Closed
        txtConcepto.Focus()
    End Sub

    Private Sub txtConcepto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConcepto.KeyDown
        If e.KeyCode = Keys.Enter Then txtNumeroVentas.Focus()
    End Sub

    Private Sub txtVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVenta.KeyDown
        If e.KeyCode = Keys.Enter Then cmdOKConcepto.Focus()
    End Sub

    Private Sub grdEstrategiaView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdEstrategiaView.CellValueChanged
        Dim strSQL As String
        Dim numBene As Decimal
        Dim numTotalBene As Decimal
        Dim numTotalVenta As Decimal

        ' The totals are set from code further down with SetRowCellValue, which raises this event
        ' again. Leaving here stops those derived columns from being saved a second time or
        ' recalculated. The checks use the column Name, not its FieldName.
        If e.Column.Name = "colnumTotalBene" Then Exit Sub
        If e.Column.Name = "colnumTotalVenta" Then Exit Sub

        ' The column's data type decides how the new value is written into the SQL. Text and dates
        ' go inside quotes after CaracterNoValido, and numbers pass through QuitarNuloN and
        ' PuntosXComas. A Boolean becomes CLng of the value, which is -1 for True and 0 for False
        ' in Visual Basic. In every case the row is found by the numID of the edited row.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strSQL = "UPDATE EstrategiaComercial Set " & e.Column.FieldName & "='" + objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")

            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                strSQL = "UPDATE EstrategiaComercial SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")

            Case Type.GetType("System.Boolean")
                strSQL = "UPDATE EstrategiaComercial SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")

        End Select

        objFunciones.ExecuteSql(strSQL)

        ' Only the three input columns lead to a recalculation. For a price of 100, a cost of 60
        ' and 5 sales, unit profit is 100 - 60 = 40, total profit is 40 * 5 = 200 and total sales
        ' are 100 * 5 = 500.
        Select Case e.Column.Name
            Case "colnumNumeroVentas"
                ' The new count comes from e.Value here and from the row on the next line. In
                ' CellValueChanged the row already holds the new value, so both give the same
                ' number.
                numTotalBene = (grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")) * e.Value
                numTotalVenta = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
                strSQL = "UPDATE EstrategiaComercial SET numTotalBene=" & objFunciones.PuntosXComas(numTotalBene, False) & ", numTotalVenta=" & objFunciones.PuntosXComas(numTotalVenta, False) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)

                ' The new totals are written into the row, so the grid shows what was stored
                ' without being reloaded.
                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalBene", numTotalBene)
                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalVenta", numTotalVenta)
                Exit Sub

            ' A new cost changes unit and total profit but not total sales, which depend only on
            ' price and count. With a price of 100 and 5 sales, raising the cost from 60 to 70
            ' makes unit profit 30 and total profit 150, while total sales stay at 500.
            Case "colnumCoste"
                numBene = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")
                numTotalBene = (grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")) * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
                strSQL = "UPDATE EstrategiaComercial SET numTotalBene=" & objFunciones.PuntosXComas(numTotalBene, False) & ", numBene=" & objFunciones.PuntosXComas(numBene, False) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)

                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numBene", numBene)
                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalBene", numTotalBene)
                Exit Sub

            ' A new price changes all three results, so all three are recalculated, saved together
            ' and written back into the row.
            Case "colnumVenta"
                numBene = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")
                numTotalBene = (grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")) * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
                numTotalVenta = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
                strSQL = "UPDATE EstrategiaComercial SET numTotalVenta=" & objFunciones.PuntosXComas(numTotalVenta, False) & ",numTotalBene=" & objFunciones.PuntosXComas(numTotalBene, False) & ", numBene=" & objFunciones.PuntosXComas(numBene, False) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)

                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalVenta", numTotalVenta)
                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numBene", numBene)
                grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalBene", numTotalBene)
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' Marks the still-to-achieve invoicing figures that have reached zero. Each month column from
    ''' numEne to numDic, and numTotalObjetivo, gets the same test. Outside the new-item row, a
    ''' value equal to 0 is first painted normally, and then the Completado image is drawn 40 pixels
    ''' right of and 1 pixel below the cell's top-left corner. Other values and columns are left to
    ''' the grid.
    ''' </summary>
    Private Sub grdFacFaltaConseguirView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdFacFaltaConseguirView.CustomDrawCell
        Try
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numEne" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numFeb" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMar" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If


            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numAbr" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMay" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numJun" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numJul" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numAgo" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numSep" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numOct" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numNov" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numDic" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            ' The yearly target column follows the same rule as the months, so a fully reached
            ' year shows the same image in its total.
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numTotalObjetivo" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks non-zero figures in the salesperson grid with the Insert_16x16 image, drawn 2 pixels
    ''' in from the cell's top-left corner after normal painting. The two loops build the field
    ''' names numFact1 to numFact12 and numMargen1 to numMargen12, and at most one name can match
    ''' the cell being drawn.
    ''' </summary>
    Private Sub grdRepresView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdRepresView.CustomDrawCell
        Try
            ' This late-bound comparison treats Nothing as the zero value of the cell's type. A
            ' numeric 0 therefore also ends the handler here, as does an empty cell.
            If e.CellValue = Nothing Then Exit Sub
            For intFac = 1 To 12
                If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                    If e.Column.FieldName = "numFact" & intFac Then
                        ' The cell text is compared with the number 0, so Visual Basic converts
                        ' the text to a number. Text that cannot be converted throws, and the
                        ' Catch below ends the handler without drawing the image.
                        If e.CellValue.ToString <> 0 Then
                            e.DefaultDraw()
                            e.Cache.DrawImage(My.Resources.Resources.Insert_16x16, e.Bounds.X + 2, e.Bounds.Y + 2)
                        End If
                    End If
                End If
            Next

            For intFac = 1 To 12
                If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                    If e.Column.FieldName = "numMargen" & intFac Then
                        If e.CellValue.ToString <> 0 Then
                            e.DefaultDraw()
                            e.Cache.DrawImage(My.Resources.Resources.Insert_16x16, e.Bounds.X + 2, e.Bounds.Y + 2)
                        End If
                    End If
                End If
            Next

            ' The salesperson code column gets the same image, but 170 pixels from the cell's left
            ' edge instead of 2.
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numCdRepre" Then
                    If e.CellValue.ToString <> 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Resources.Insert_16x16, e.Bounds.X + 170, e.Bounds.Y + 2)
                    End If
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub
End Class
