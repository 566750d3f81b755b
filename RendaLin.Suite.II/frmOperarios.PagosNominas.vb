' Keeps the monthly payment grid and the family tiles of the worker search in step with the
' database. Each month has a boolean flag column, bPagadoEne to bPagadoDic, in
' CRM_Nomina_Operarios. Once a month's flag is true, that month's flag and payment-date cells are
' painted green and the flag can no longer be opened for editing. From then on, the only way to
' clear it is the Delete key, which writes 0 and refills the grid through LLenarGrid. Other cell
' edits are written straight back to the same row by numId. The shared bCanceloCambio flag can
' absorb one change event. The family tile bar is rebuilt from the Tecnicos table, with a fixed
' "SIN CLASIFICAR" tile first.
Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GRID NOMINA"
    ''' <summary>
    ''' Only editable columns get this custom header. It draws a gold border, fills the inside with
    ''' the header's own gradient colours, and then draws the caption and any inner elements such as
    ''' sort or filter glyphs. Read-only columns keep the default look.
    ''' </summary>
    Private Sub grdNominaPagosView_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdNominaPagosView.CustomDrawColumnHeader

        ' The header area with no column arrives with e.Column set to Nothing, so it is left to
        ' default drawing.
        If e.Column Is Nothing OrElse Not e.Column.OptionsColumn.AllowEdit Then
            Return
        End If

        e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Dim r As Rectangle = e.Bounds
        ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
        ' fill button background
        Dim b As System.Drawing.Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
        ' The rectangle shrinks by one pixel on each side so the fill does not paint over the gold
        ' border. For example, a 100x20 header is filled as 98x18.
        r.Inflate(-1, -1)
        e.Graphics.FillRectangle(b, r)
        ' draw text
        e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
        ' draw glyph
        For Each ie As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
            If ie.Visible Then DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, ie.ElementPainter, ie.ElementInfo)
        Next
        ' Marking the event handled stops the grid from drawing its default header over the custom
        ' one.
        e.Handled = True

    End Sub
    ''' <summary>
    ''' Each month is checked on its own. A true flag colours only that month's two cells, which are
    ''' matched by column Name ("col" plus the field name), not by FieldName. Renaming those columns
    ''' would silently drop the colouring. Errors are swallowed so a bad cell never stops painting.
    ''' </summary>
    Private Sub grdNominaPagosView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdNominaPagosView.RowCellStyle

        Dim viewNomina As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoEne") Then
                If e.Column.Name = "colbPagadoEne" Or e.Column.Name = "colfFechaPagoEne" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoFeb") Then
                If e.Column.Name = "colbPagadoFeb" Or e.Column.Name = "colfFechaPagoFeb" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoMar") Then
                If e.Column.Name = "colbPagadoMar" Or e.Column.Name = "colfFechaPagoMar" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoAbr") Then
                If e.Column.Name = "colbPagadoAbr" Or e.Column.Name = "colfFechaPagoAbr" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoMay") Then
                If e.Column.Name = "colbPagadoMay" Or e.Column.Name = "colfFechaPagoMay" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoJun") Then
                If e.Column.Name = "colbPagadoJun" Or e.Column.Name = "colfFechaPagoJun" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoJul") Then
                If e.Column.Name = "colbPagadoJul" Or e.Column.Name = "colfFechaPagoJul" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoAgo") Then
                If e.Column.Name = "colbPagadoAgo" Or e.Column.Name = "colfFechaPagoAgo" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoSep") Then
                If e.Column.Name = "colbPagadoSep" Or e.Column.Name = "colfFechaPagoSep" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoOct") Then
                If e.Column.Name = "colbPagadoOct" Or e.Column.Name = "colfFechaPagoOct" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoNov") Then
                If e.Column.Name = "colbPagadoNov" Or e.Column.Name = "colfFechaPagoNov" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
            If BloquearCeldaPagado(viewNomina, e.RowHandle, "bPagadoDic") Then
                If e.Column.Name = "colbPagadoDic" Or e.Column.Name = "colfFechaPagoDic" Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Outside the auto-filter row, a change to a date or boolean cell sends TAB. This closes the
    ''' editor at once, so CellValueChanged fires and the value is saved without leaving the cell by
    ''' hand.
    ''' </summary>
    Private Sub grdNominaPagosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominaPagosView.CellValueChanging

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If Not view.OptionsView.ShowAutoFilterRow Then
            Dim coltype As Type = e.Column.ColumnType
            If coltype = Type.GetType("System.DateTime") OrElse coltype = Type.GetType("System.Boolean") Then
                SendKeys.Send("{TAB}")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the named cell as a Boolean. Nothing converts to False, and a value that cannot
    ''' convert, such as DBNull, lands in the Catch and also returns False. An unreadable flag is
    ''' therefore treated as unpaid and stays editable.
    ''' </summary>
    Private Function BloquearCeldaPagado(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, row As Integer, sColName As String) As Boolean

        Try
            Dim bValor As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, sColName))
            Return bValor
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Opening the editor on a month flag that is already true is cancelled. Once a month is ticked
    ''' it cannot be unticked by clicking. The payment-date column is not locked here, so it stays
    ''' editable.
    ''' </summary>
    Private Sub grdNominaPagosView_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles grdNominaPagosView.ShowingEditor

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If view.FocusedColumn.FieldName = "bPagadoEne" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoEne") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoFeb" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoFeb") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoMar" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoMar") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoAbr" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoAbr") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoMay" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoMay") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoJun" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoJun") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoJul" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoJul") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoAgo" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoAgo") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoSep" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoSep") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoOct" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoOct") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoNov" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoNov") Then
                e.Cancel = True
            End If
        End If
        If view.FocusedColumn.FieldName = "bPagadoDic" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoDic") Then
                e.Cancel = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Delete only acts on the twelve month flag columns. The field name is mapped to a Spanish
    ''' month name for the question, and any other column leaves at the Case Else.
    ''' </summary>
    Private Sub grdNominaPagosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdNominaPagosView.KeyDown

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.KeyCode = Keys.Delete Then
            Dim sMes As String
            Select Case view.FocusedColumn.FieldName
                Case "bPagadoEne"
                    sMes = "Enero"
                Case "bPagadoFeb"
                    sMes = "Febrero"
                Case "bPagadoMar"
                    sMes = "Marzo"
                Case "bPagadoAbr"
                    sMes = "Abril"
                Case "bPagadoMay"
                    sMes = "Mayo"
                Case "bPagadoJun"
                    sMes = "Junio"
                Case "bPagadoJul"
                    sMes = "Julio"
                Case "bPagadoAgo"
                    sMes = "Agosto"
                Case "bPagadoSep"
                    sMes = "Septiembre"
                Case "bPagadoOct"
                    sMes = "Octubre"
                Case "bPagadoNov"
                    sMes = "Noviembre"
                Case "bPagadoDic"
                    sMes = "Diciembre"
                Case Else
                    Exit Sub
            End Select

            Dim res As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular el Pago de " & sMes & "?", False, True, False, "", "")
            If res = MsgBoxResult.No Then
                Exit Sub
            Else
                ' Only the focused row's flag for the focused month is reset. The grid is then
                ' refilled, so the green colouring and the editor lock disappear for that month.
                objFunciones.ExecuteSql("UPDATE CRM_Nomina_Operarios SET " & view.FocusedColumn.FieldName & "=0 WHERE numId =" & view.GetFocusedRowCellValue("numId"))
                grdNominaPagos.DataSource = LLenarGrid()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes each committed cell edit straight to CRM_Nomina_Operarios, keyed by the row's numId.
    ''' </summary>
    Private Sub grdNominaPagosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominaPagosView.CellValueChanged

        Dim sSQL As String
        Dim viewNomina As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim sMensaje As String = ""
        Dim valorAnterior As Object
        Dim dtLista As DataTable
        Dim dr As DataRow

        ' When another part of the form sets this flag, exactly one change event is absorbed and
        ' the flag is cleared, so that change is not written.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        sSQL = "SELECT " & e.Column.FieldName & " FROM CRM_Nomina_Operarios" & " WHERE " & "numId=" & viewNomina.GetRowCellValue(e.RowHandle, "numId")
        dtLista = objFunciones.LlenarDataTable(sSQL)

        If dtLista.Rows.Count = 1 Then
            dr = dtLista.Rows(0)
            valorAnterior = dr.Item(e.Column.FieldName)
        End If

        ' The column type decides the SQL literal. Strings and dates are quoted after
        ' CaracterNoValido. Single, Decimal and Int32 go through Decimal and PuntosXComas.
        ' Booleans become 0 or 1. For example, ticking bPagadoMar writes "SET bPagadoMar=1".
        Dim coltype As Type = e.Column.ColumnType
        If coltype = Type.GetType("System.String") OrElse coltype = Type.GetType("System.DateTime") Then
            sSQL = "UPDATE CRM_Nomina_Operarios SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" & " WHERE " & "numId =" & viewNomina.GetRowCellValue(e.RowHandle, "numId")
        ElseIf coltype = Type.GetType("System.Single") OrElse coltype = Type.GetType("System.Decimal") OrElse coltype = Type.GetType("System.Int32") Then
            sSQL = "UPDATE CRM_Nomina_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(e.Value), False) & " WHERE " & "numId =" & viewNomina.GetRowCellValue(e.RowHandle, "numId")
        ElseIf coltype = Type.GetType("System.Boolean") Then
            Dim bValor As String = "0"
            If e.Value = True Then
                bValor = "1"
            End If
            sSQL = "UPDATE CRM_Nomina_Operarios SET " & e.Column.FieldName & "=" & bValor & " WHERE " & "numId =" & viewNomina.GetRowCellValue(e.RowHandle, "numId")
        End If

        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Each click on the key box adds one to the counter. Only when it reaches exactly 10 is the
    ''' password character removed, and nothing here puts it back, so later clicks leave the key
    ''' visible.
    ''' </summary>
    Private Sub txtClave_Click(sender As Object, e As EventArgs) Handles txtClave.Click

        n += 1
        If n = 10 Then
            txtClave.Properties.PasswordChar = Nothing
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Opens the CRM event whose numIdEvento is in the focused row of the events grid.
    ''' </summary>
    Private Sub GridEventosView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEventosView.DoubleClick

        AbrirCRM(GridEventosView.GetRowCellValue(GridEventosView.FocusedRowHandle, "numIdEvento"))

    End Sub
    ''' <summary>
    ''' Builds one wide tan tile whose caption and Name are both sNombre, then adds it to the family
    ''' group. ItemGrupo is reassigned on each call, so afterwards it refers to the last tile
    ''' created.
    ''' </summary>
    Private Sub CrearProfesiones(ByVal nIndex As String, ByVal sNombre As String)

        ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem
        Dim tileItemElement1 As New DevExpress.XtraEditors.TileItemElement

        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        ItemGrupo.AppearanceItem.Normal.BackColor = Color.Tan
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black

        tileItemElement1.Text = sNombre
        ItemGrupo.Name = sNombre
        ItemGrupo.Elements.Add(tileItemElement1)
        ItemGrupo.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide

        CtlBusquedas1.TileBarGroupFamilia.Items.Add(ItemGrupo)

    End Sub
    ''' <summary>
    ''' Rebuilds the family tiles from scratch. The first tile is "SIN CLASIFICAR", followed by one
    ''' tile per Tecnicos row ordered by numCdTecnico.
    ''' </summary>
    Private Sub CargarTileProfesiones()

        Dim sSql As String
        Dim i As Integer
        Dim dr As DataRow
        Dim dtLista As DataTable

        For i = 0 To CtlBusquedas1.TileBarGroupFamilia.Items.Count - 1
            If CtlBusquedas1.TileBarGroupFamilia.Items(i).Checked Then
                Exit For
            End If
        Next

        ' Clearing first means repeated calls replace the tiles instead of adding duplicates.
        CtlBusquedas1.TileBarGroupFamilia.Items.Clear()

        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos ORDER BY numCdTecnico"
        dtLista = objFunciones.LlenarDataTable(sSql)

        ' This tile has no Tecnicos row behind it. When it is clicked, the family handler filters
        ' on technician code 0 instead of a looked-up code.
        Call CrearProfesiones(0, "SIN CLASIFICAR")
        If dtLista.Rows.Count > 0 Then
            For Each dr In dtLista.Rows
                Call CrearProfesiones(dr("numCdTecnico"), dr("strDescripcion"))
            Next
        End If

    End Sub
End Class
