' Saves edits made in the lot-line grid back to the Lotes table, keeps the lot's sale and cost
' totals current, and applies per-line text formatting. When a line is clicked, its formatting
' loads into the format panel and its reference and quantity go into sRef and nCanti. When the lot
' checkbox is on, the barcode panels also load. cmdAsociar_Click later uses sRef and nCanti to cap
' how many free barcodes may be linked to that reference. The changing and changed grid events
' share sAntiguoValor and bNoCerrar: the first captures the old text and the second uses it to log
' the change.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles each committed cell edit. Group columns are written straight to Lotes and return at
    ''' once. Other columns recalculate the line amount, save the field together with numImporte,
    ''' refresh the lot totals and write a change-log entry.
    ''' </summary>
    Private Sub grdDetallesView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDetallesView.CellValueChanged
        Dim sCampo As String
        Dim sSql As String
        Dim dReg As DataRow
        Dim dt As DataTable
        Dim Vinculo As Object

        ' The handler itself sets numImporte further down with SetRowCellValue, which raises this
        ' event again. Returning here keeps that write from running the save and log a second
        ' time.
        If e.Column.FieldName = "numImporte" Then Return

        Select Case e.Column.FieldName
            Case "GrupoRef"
                ' When the lookup shows text, that text is copied into the strGrupoRef cell of the
                ' same row. The Lotes row is matched by both strLote and nIdLote.
                If grdDetallesView.GetFocusedDisplayText <> "" Then grdDetallesView.SetRowCellValue(e.RowHandle, "strGrupoRef", grdDetallesView.GetFocusedDisplayText)
                sSql = "UPDATE Lotes SET strGrupoRef='" & TextoSql(objFunciones.QuitarNulo(e.Value)) & "' " &
                        "WHERE strLote ='" & TextoSql(grdDetallesView.GetRowCellValue(e.RowHandle, "strLote")) & "' " &
                        "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                objFunciones.ExecuteSql(sSql)
                Return
            Case "SubGrupoRef"
                If grdDetallesView.GetFocusedDisplayText <> "" Then grdDetallesView.SetRowCellValue(e.RowHandle, "strSubGrupoRef", grdDetallesView.GetFocusedDisplayText)
                sSql = "UPDATE Lotes SET strSubGrupoRef='" & TextoSql(objFunciones.QuitarNulo(e.Value)) & "' " &
                        "WHERE strLote ='" & TextoSql(grdDetallesView.GetRowCellValue(e.RowHandle, "strLote")) & "' " &
                        "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                objFunciones.ExecuteSql(sSql)
                Return
            Case "strGrupoRef"
                sSql = "UPDATE Lotes SET strGrupoRef='" & TextoSql(objFunciones.QuitarNulo(e.Value)) & "' " &
                        "WHERE strLote ='" & TextoSql(grdDetallesView.GetRowCellValue(e.RowHandle, "strLote")) & "'  " &
                        "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                objFunciones.ExecuteSql(sSql)

                Return
            Case "strSubGrupoRef"
                sSql = "UPDATE Lotes SET strSubGrupoRef='" & TextoSql(objFunciones.QuitarNulo(e.Value)) & "' " &
                        "WHERE strLote ='" & TextoSql(grdDetallesView.GetRowCellValue(e.RowHandle, "strLote")) & "' " &
                        "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                objFunciones.ExecuteSql(sSql)
                Return

        End Select

        ' bCanceloCambio skips one event only and is cleared as it is consumed, so the next edit
        ' saves normally.
        If bCanceloCambio Then
            bCanceloCambio = False
        Else
            Select Case e.Column.UnboundType
                Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                    Vinculo = objFunciones.Vinculo("Lotes", e.Column.FieldName, "strReferencia", grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            End Select

            ' A null value saves nothing and writes no log entry.
            If Not IsDBNull(e.Value) Then

                Dim Importe As Single

                ' Price, quantity and discount are read from the row after the edit, so the new
                ' value is already part of the amount stored with it.
                Importe = objFunciones.CalculaImporte(grdDetallesView.GetRowCellValue(e.RowHandle, "numPrecio"), grdDetallesView.GetRowCellValue(e.RowHandle, "numCantidad"), grdDetallesView.GetRowCellValue(e.RowHandle, "numDto"))

                ' Only string, date, single, decimal and double columns build an UPDATE here. Text
                ' and dates are quoted, while numbers go through PuntosXComas unquoted.
                Select Case e.Column.ColumnType


                    Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                        sSql = "UPDATE Lotes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) &
                                "', numImporte=" & objFunciones.PuntosXComas(Importe, False)
                        sSql = sSql & " WHERE strReferencia='" & TextoSql(grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia")) & "' AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")

                    Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Double")
                        sSql = "UPDATE Lotes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) &
                                ", numImporte=" & objFunciones.PuntosXComas(Importe, False)
                        sSql = sSql & " WHERE strReferencia='" & TextoSql(grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia")) & "' AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")

                End Select

                objFunciones.ExecuteSql(sSql)
                ' The totals are summed over the whole lot from the database, so the UPDATE above
                ' must run first. For example, lines with cost 2 × quantity 3 and cost 5 ×
                ' quantity 1 give Coste = 11.
                sSql = "SELECT SUM(numCoste*numCantidad) AS Coste, SUM(numImporte) AS Precio FROM Lotes WHERE strLote='" & TextoSql(txtLote.Text) & "'"
                dt = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    dReg = dt.Rows(0)
                    txtImpoVenta.EditValue = dReg.Item("Precio")
                    txtImpoCoste.EditValue = dReg.Item("Coste")
                    grdDetallesView.SetRowCellValue(e.RowHandle, "numImporte", Importe)
                End If

                ' The log text pairs the old display text captured in CellValueChanging with the
                ' new display text of the focused cell.
                sCampo = "Lote: " & grdDetallesView.GetRowCellValue(e.RowHandle, "strLote") & " - Modificación en la Referencia: " & grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia")


                sCampo = sCampo & vbNewLine & " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & grdDetallesView.GetFocusedDisplayText()


                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, sCampo)

                objFunciones.ExecuteSql(sSql)
                ' bNoCerrar was set True when the edit began and is cleared only after a non-null
                ' value has been saved.
                bNoCerrar = False
            End If


        End If
    End Sub


    ''' <summary>
    ''' Runs before the value is committed. It records the old display text for the change log and
    ''' marks the form as having unsaved work.
    ''' </summary>
    Private Sub grdDetallesView_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDetallesView.CellValueChanging
        bNoCerrar = True
        sAntiguoValor = grdDetallesView.GetFocusedDisplayText()

        Try
            ' For lookup editors, Enter commits the choice straight away. A column without a
            ' ColumnEdit throws here, and the empty Catch ignores that.
            If grdDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the clicked line's stored formatting into the panel editors. It falls back to Segoe
    ''' UI, size 8, black text and a white background when the stored values are empty or 0. It also
    ''' stores the row handle in nRow so the font save can restore focus.
    ''' </summary>
    Private Sub grdDetallesView_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdDetallesView.RowCellClick
        Dim gridView As BandedGridView = TryCast(sender, BandedGridView)
        Dim nColor As Integer

        sColActiva = e.Column.FieldName
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White
        nRow = e.RowHandle

        chkNegrita.Checked = gridView.GetRowCellValue(e.RowHandle, "bolNegrita")
        chkItalica.Checked = gridView.GetRowCellValue(e.RowHandle, "bolItalica")
        chkTachado.Checked = gridView.GetRowCellValue(e.RowHandle, "bolTachado")
        chkSubrayado.Checked = gridView.GetRowCellValue(e.RowHandle, "bolSubRayado")

        feFuenteLinea.Text = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
        If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
        seTamaño.EditValue = gridView.GetRowCellValue(e.RowHandle, "numFuenteSize")
        If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8

        nColor = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numColorFuente"))
        If nColor = 0 Then
            ColorFuente.Color = Color.Black
        Else
            ColorFuente.Color = Color.FromArgb(nColor)
        End If

        nColor = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numColorFondo"))
        If nColor = 0 Then
            ColorFondo.Color = Color.White
        Else
            ColorFondo.Color = Color.FromArgb(nColor)
        End If

        ' sRef and nCanti stay set after the click, and the barcode load and link methods read
        ' them.
        sRef = gridView.GetRowCellValue(e.RowHandle, "strReferencia")
        nCanti = gridView.GetRowCellValue(e.RowHandle, "numCantidad")

        ' When lot mode is on, a line with quantity 0 cannot take barcodes. The message is shown
        ' and neither panel opens.
        If gridView.GetRowCellValue(e.RowHandle, "numCantidad") = 0 And chkLote.Checked = True Then
            objMsgBoxVoz.Show("No se pueden Asociar códigos de Barras a Referencias con Cantidad a Cero", False, False, False, "", "")
            Return
        Else
            PanelFormatoCelda.Visible = True
            If chkLote.Checked = True Then
                CargarEanslibres()
                CargarEansAsociados()
                PanelAsociados.Visible = True
            Else
                PanelAsociados.Visible = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves the panel's formatting to the focused line, matched by nIdLote alone. CLng of a
    ''' checked box gives -1 and of an unchecked box 0. Colours are stored as ARGB integers, so
    ''' black is saved as -16777216, not 0.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGuardarFuente.Click
        objFunciones.ExecuteSql("UPDATE Lotes SET " &
                               "bolItalica=" & CLng(chkItalica.Checked) & ", " &
                               "bolTachado=" & CLng(chkTachado.Checked) & ", " &
                               "bolNegrita=" & CLng(chkNegrita.Checked) & ", " &
                               "bolSubRayado=" & CLng(chkSubrayado.Checked) & ", " &
                               "strFuenteDescri='" & TextoSql(feFuenteLinea.Text) & "', " &
                               "numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", " &
                               "numColorFuente=" & ColorFuente.Color.ToArgb & ", " &
                               "numColorFondo=" & ColorFondo.Color.ToArgb &
                               " WHERE nIdLote=" & grdDetallesView.GetFocusedRowCellValue("nIdLote"))
        ' Reloading the lot rebuilds the grid, so focus is put back on the row remembered at click
        ' time.
        CargarLote(txtLote.Text)

        grdDetallesView.FocusedRowHandle = nRow

    End Sub


    ''' <summary>
    ''' Draws each line's stored formatting, but only in the strDescripcion column. The line-number
    ''' column always gets fixed colours.
    ''' </summary>
    Private Sub grdDetallesView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDetallesView.RowCellStyle
        Dim gridView As BandedGridView = TryCast(sender, BandedGridView)
        Dim nColor As Long
        Dim nColorFondo As Integer

        If e.Column.FieldName = "strDescripcion" Then
            ' Bold, Underline, Strikeout and Italic are separate bit flags, so adding each one
            ' once has the same effect as combining them. The stored flag counts as set when it is
            ' any non-zero value, such as the -1 written by the save.
            If objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "bolNegrita")) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            If objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "bolSubRayado")) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            If objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "bolTachado")) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            If objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "bolItalica")) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic


            ' The font is replaced only when both a name and a non-zero size are stored. Otherwise
            ' the grid font is kept, even with the style flags applied.
            If objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = FuenteDescri(CStr(gridView.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(gridView.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            If CInt(gridView.GetRowCellValue(e.RowHandle, "numColorFuente")) <> 0 Then
                nColor = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numColorFuente"))
                If nColor <> -16777220 Then e.Appearance.ForeColor = Color.FromArgb(nColor)
            End If

            ' BackColor2 is set to the same colour so the cell fills with a single colour.
            If CInt(gridView.GetRowCellValue(e.RowHandle, "numColorFondo")) <> 0 Then
                nColorFondo = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numColorFondo"))
                e.Appearance.BackColor = Color.FromArgb(nColorFondo)
                e.Appearance.BackColor2 = Color.FromArgb(nColorFondo)
            End If

        End If

        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black

        End If

    End Sub

    ''' <summary>
    ''' Links the checked free barcodes to the current reference, one unit per code, until the
    ''' number linked reaches nCanti. The local nRow hides the form field, so the row remembered by
    ''' the click is not changed.
    ''' </summary>
    Private Sub cmdAsociar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAsociar.Click
        Dim grdLibresView As BandedGridView = grdEanLibresView
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Long
        Dim bAsociado As Boolean
        Dim nRow As Integer

        sSql = "SELECT numID, strLote, strReferencia, strDescripcion, strEan, strNumSerie, strNumSerieFabrica " &
                "FROM Lotes_Eans_Relacion " &
                "WHERE strLote='" & TextoSql(txtLote.Text) & "' " &
                "AND strReferencia='" & TextoSql(sRef) & "' " &
                "ORDER BY strReferencia "
        Dim tbAsociados As DataTable = objFunciones.LlenarDataTable(sSql)


        ' The check runs before any insert. A reference that already has nCanti codes inserts
        ' nothing, and its free list is simply refreshed.
        If tbAsociados.Rows.Count < nCanti Then
            bAsociado = True
        Else
            objMsgBoxVoz.Show("Referencia Totalmente Asociada" & vbNewLine &
                              "Todos los Códigos de Barras necesarios ya han sido introducidos" & vbNewLine &
                              "Cantidad de Códigos de Barras Asociados: " & nCanti, False, False, False, "", "")
            CargarEanslibres()
            Return
        End If

        For nRow = 0 To grdLibresView.RowCount - 1
            ' After each insert, CargarEansAsociados returns False once the count reaches nCanti,
            ' and that stops the remaining checked rows. For example, with nCanti = 3, one code
            ' already linked and four codes checked, only two are inserted.
            If grdLibresView.GetRowCellValue(nRow, "bolSelected") = True AndAlso bAsociado Then
                sCampos = "strLote"
                sValores = "'" & TextoSql(txtLote.Text) & "'"

                ' Each relation row gets a new numID from Contador, and that numID is what
                ' cmdDesasociar_Click later deletes by.
                nId = objFunciones.Contador("Lotes_Eans_Relacion", "A")
                sCampos = sCampos & ",numID"
                sValores = sValores & "," & nId

                sCampos = sCampos & ",strDescriLote"
                sValores = sValores & ",'" & TextoSql(txtDescriLote.Text) & "'"

                sCampos = sCampos & ",strReferencia"
                sValores = sValores & ",'" & TextoSql(grdLibresView.GetRowCellValue(nRow, "strReferencia")) & "'"

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(grdLibresView.GetRowCellValue(nRow, "strDescripcion")) & "'"

                sCampos = sCampos & ",strEan"
                sValores = sValores & ",'" & TextoSql(grdLibresView.GetRowCellValue(nRow, "strEan")) & "'"

                sCampos = sCampos & ",strNumSerie"
                sValores = sValores & ",'" & TextoSql(grdLibresView.GetRowCellValue(nRow, "strNumSerie")) & "'"

                sCampos = sCampos & ",strNumSerieFabrica"
                sValores = sValores & ",'" & TextoSql(grdLibresView.GetRowCellValue(nRow, "strNumSerieFabrica")) & "'"

                sCampos = sCampos & ",numCdAlmacen"
                sValores = sValores & "," & grdLibresView.GetRowCellValue(nRow, "numCdAlmacen")

                sCampos = sCampos & ",numCantidad"
                sValores = sValores & ",1"

                sSql = "INSERT INTO Lotes_Eans_Relacion (" & sCampos & ") " &
                        "VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
                ' Setting bLoteAsociado to 1 removes the code from the free list on its next
                ' reload.
                sSql = "UPDATE Articulos_Ean SET bLoteAsociado=1 WHERE strEan='" & TextoSql(grdLibresView.GetRowCellValue(nRow, "strEan")) & "'"
                objFunciones.ExecuteSql(sSql)

                bAsociado = CargarEansAsociados()

            End If
        Next
        CargarEanslibres()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; for example, D'Or
    ''' becomes D''Or. Convert.ToString turns Nothing and DBNull into an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function


End Class
