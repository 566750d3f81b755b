' Marks reached margin targets in the still-to-achieve grid, saves edits made to listed quotes
' back to PreClientes, colours their state column, and saves the yearly summary figures. An edit
' in the quote grid is written only when the row's state is neither Rechazado nor Pendiente.
' Either way the list is rebuilt through cmdPreSinMG, and after a save RefrescarRepre also runs.
' Editors that pick a value in one step are committed at once by sending Enter, so the save
' follows the pick immediately. The summary save inserts a row for sAñoElegido when none exists
' and otherwise updates it.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Same rule as the invoicing grid. Outside the new-item row, a month column or
    ''' numTotalObjetivo whose value is 0 is painted normally and then gets the Completado image, 40
    ''' pixels right of and 1 pixel below the cell's corner. Any exception ends the handler without
    ''' the image.
    ''' </summary>
    Private Sub grdMBFaltaConseguirView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdMBFaltaConseguirView.CustomDrawCell
        Try
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numEne" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numFeb" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMar" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numAbr" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMay" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numJun" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numJul" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numAgo" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numSep" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numOct" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numNov" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numDic" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numTotalObjetivo" Then
                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The UPDATE is built from the column's data type. Text and dates are quoted after
    ''' CaracterNoValido, and numbers go through QuitarNuloN and PuntosXComas. Any other type, such
    ''' as Boolean, leaves str empty and nothing is written. The quote is found by its
    ''' strNumPresupuesto, read from the edited row.
    ''' </summary>
    Private Sub grdPresupuestosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPresupuestosView.CellValueChanged
        Dim str As String
        Dim strTipo As [Type]
        strTipo = e.Column.ColumnType

        If strTipo = Type.GetType("System.String") OrElse strTipo = Type.GetType("System.DateTime") Then
            str = "UPDATE PreClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strNumPresupuesto ='" & grdPresupuestosView.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "'"
        ElseIf strTipo = Type.GetType("System.Decimal") OrElse strTipo = Type.GetType("System.Int32") OrElse strTipo = Type.GetType("System.Double") Then
            str = "UPDATE PreClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strNumPresupuesto ='" & grdPresupuestosView.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "' "
        End If

        ' The state is read from the row after the edit, so changing a quote's state to Rechazado
        ' or Pendiente is itself refused. In that case the query is not run, and the list is
        ' rebuilt through cmdPreSinMG, which sets the grid's data source again from its query.
        If grdPresupuestosView.GetRowCellValue(e.RowHandle, "strEstado") = "Rechazado" Or grdPresupuestosView.GetRowCellValue(e.RowHandle, "strEstado") = "Pendiente" Then
            objMsgBoxVoz.Show("Sólo se Pueden Modificar Presupuestos si el Estado es Confirmado o Finallizado", False, False, False, "", "")
            Me.cmdPreSinMG.PerformClick()
        Else
            ' The list is rebuilt after the save because its query keeps only quotes with
            ' numBenefMB = 0 or no fecFechaConfirmado. Entering a margin of 250 on a quote that
            ' already has a confirmation date therefore removes it from the list.
            If Not String.IsNullOrEmpty(str) Then objFunciones.ExecuteSql(str)
            Me.cmdPreSinMG.PerformClick()
            RefrescarRepre()
        End If
    End Sub

    ''' <summary>
    ''' Colours only the strEstado cell, chosen by its text. Any state other than the four named
    ''' ones falls to Case Else, which gives white with dim grey text.
    ''' </summary>
    Private Sub grdPresupuestosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdPresupuestosView.RowCellStyle
        If e.Column.FieldName = "strEstado" Then
            Select Case objFunciones.QuitarNulo(grdPresupuestosView.GetRowCellValue(e.RowHandle, "strEstado"))
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lookups, combo boxes, colour and picture editors, and every date or Boolean column complete
    ''' a change in one pick. Sending Enter closes the editor and commits the value, so
    ''' CellValueChanged saves it straight away. A column without a ColumnEdit makes the editor-name
    ''' test throw, the Catch ignores it, and the type check after it still runs.
    ''' </summary>
    Private Sub grdPresupuestosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPresupuestosView.CellValueChanging
        Try
            If grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" _
                    Or grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ComboBoxEdit" _
                    Or grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ColorEdit" _
                    Or grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "PictureEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try
        Dim t As [Type] = e.Column.ColumnType
        If t = Type.GetType("System.DateTime") OrElse t = Type.GetType("System.Boolean") Then
            SendKeys.Send("{ENTER}")
        End If
    End Sub

    ''' <summary>
    ''' Saves the four summary figures for the chosen year. A year of 0 is refused before any query
    ''' runs.
    ''' </summary>
    Private Sub cmdguardarResumen_Click(sender As Object, e As EventArgs) Handles cmdguardarResumen.Click
        If sAñoElegido = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            Exit Sub
        End If

        Dim str As String
        str = "SELECT * FROM EstrategiaComercial_Resumen WHERE numAño=" & sAñoElegido
        Dim dtResumen As DataTable = objFunciones.LlenarDataTable(str)

        ' No row for the year means an INSERT. The id comes from objFunciones.Contador for this
        ' table, converted with CLng, and the four figures pass through PuntosXComas in the same
        ' order as their field names in strCampos.
        If dtResumen.Rows.Count = 0 Then
            Dim strCampos As String = "numId"
            Dim strValores As String = CLng(objFunciones.Contador("EstrategiaComercial_Resumen", "A"))
            strCampos = strCampos & ",numAño"
            strValores = strValores & "," & sAñoElegido
            strCampos = strCampos & ",numGastosDirectosR"
            strValores = strValores & "," & objFunciones.PuntosXComas(txtGastosDirectos.EditValue, False)
            strCampos = strCampos & ",numBaiR"
            strValores = strValores & "," & objFunciones.PuntosXComas(txtBaiR.EditValue, False)
            strCampos = strCampos & ",numImpSociedadR"
            strValores = strValores & "," & objFunciones.PuntosXComas(txtImpSociedadR.EditValue, False)
            strCampos = strCampos & ",numBdiR"
            strValores = strValores & "," & objFunciones.PuntosXComas(txtBdiR.EditValue, False)
            str = "INSERT INTO EstrategiaComercial_Resumen (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(str)
        Else
            ' An existing year is updated in place. The WHERE matches on numAño, so every row for
            ' that year receives the same four figures.
            str = "UPDATE EstrategiaComercial_Resumen SET numGastosDirectosR=" & objFunciones.PuntosXComas(txtGastosDirectos.EditValue, False) & ", numBaiR=" & objFunciones.PuntosXComas(txtBaiR.EditValue, False) & ", numImpSociedadR=" & objFunciones.PuntosXComas(txtImpSociedadR.EditValue, False) & ", numBdiR=" & objFunciones.PuntosXComas(txtBdiR.EditValue, False) & " WHERE numAño=" & sAñoElegido
            objFunciones.ExecuteSql(str)
        End If
    End Sub

End Class
