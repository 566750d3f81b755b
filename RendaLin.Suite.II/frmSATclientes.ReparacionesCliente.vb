' Fills the repair-service editors from a chosen reference and shows the repair history for the
' current client. Closing the reference lookup copies the focused row's description, manufacturer
' reference and warehouse into the editors and reveals the accept and cancel buttons. Repair
' history is loaded through CargaReparacionesRef with SQL built here: the serial number has its
' quotes doubled, and the client code is normalised by CodigoClienteSql. The state label and the
' grid's state column use the same state-to-colour mapping.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils.Drawing
Imports System.Globalization

Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp
        ' All three values come from whichever row is focused in the lookup view when it closes,
        ' before the reference editor commits its value.
        Me.txtDescri.Text = objFunciones.QuitarNulo(Me.slueRefView.GetFocusedRowCellValue("strDescripcion"))
        Me.txtRefFabricante.Text = objFunciones.QuitarNulo(Me.slueRefView.GetFocusedRowCellValue("strRefProve"))
        Me.slueAlmacen.EditValue = objFunciones.QuitarNulo(Me.slueRefView.GetFocusedRowCellValue("numCdAlmacen"))

        ' The accept and cancel buttons appear only after a reference has been picked.
        Me.cmdAceptarMuestra.Visible = True
        Me.cmdCancelarMuestra.Visible = True
        Me.txtDescri.Focus()
    End Sub

    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub cmdTodasRepCli_Click(sender As Object, e As EventArgs) Handles cmdTodasRepCli.Click
        ' The caption doubles as the toggle state, so this string must match the one set in the
        ' Else branch exactly. The first click loads every repair for the client, and the next
        ' click narrows the list to the typed serial number.
        If cmdTodasRepCli.Text = "Ver Histórico de Reparaciones del Cliente" Then
            cmdTodasRepCli.Text = "Ver Histórico de las Reparaciones del Artículo"
            Call CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE numCdCliente= " & CodigoClienteSql())
        Else
            cmdTodasRepCli.Text = "Ver Histórico de Reparaciones del Cliente"
            Call CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & CodigoClienteSql())
        End If
    End Sub

    ''' <summary>
    ''' Parses with the current culture and returns invariant digits, so in a Spanish culture
    ''' "1.234,5" becomes "1234.5". Empty or non-numeric input yields the text NULL, and
    ''' "numCdCliente= NULL" then matches no rows.
    ''' </summary>
    Private Function CodigoClienteSql() As String
        Dim valor As Decimal
        If Decimal.TryParse(Convert.ToString(txtCodigo.EditValue), NumberStyles.Number, CultureInfo.CurrentCulture, valor) Then
            Return valor.ToString(CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Runs on every focus loss and uses the same query as the toggle's Else branch, but it leaves
    ''' the button caption unchanged.
    ''' </summary>
    Private Sub txtNumSerie_LostFocus(sender As Object, e As EventArgs) Handles txtNumSerie.LostFocus
        ' Mostramos las reparaciones del artículo del cliente
        Call CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & CodigoClienteSql())
    End Sub

    ''' <summary>
    ''' Matching is exact and case-sensitive; empty or unknown text gets the neutral colours.
    ''' </summary>
    Private Sub cboEstado_TextChanged(sender As Object, e As EventArgs) Handles cboEstado.TextChanged
        Select Case cboEstado.Text
            Case "Pendiente"
                lblEstado.Appearance.BackColor = Color.Red
                lblEstado.Appearance.ForeColor = Color.White

            Case "Realizado"
                lblEstado.Appearance.BackColor = Color.LimeGreen
                lblEstado.Appearance.ForeColor = Color.White

            Case "Rechazado"
                lblEstado.Appearance.BackColor = Color.Black
                lblEstado.Appearance.ForeColor = Color.White

            Case Else
                lblEstado.Appearance.BackColor = Color.WhiteSmoke
                lblEstado.Appearance.ForeColor = Color.DimGray

        End Select
    End Sub

    ''' <summary>
    ''' Runs for every painted cell. Only the strEstado column is restyled, and its default
    ''' background is White rather than the label's WhiteSmoke.
    ''' </summary>
    Private Sub grdReparacionesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdReparacionesView.RowCellStyle
        ' ****************************************************************
        ' Define la coloración de la columna de estado de las reparaciones.
        ' ****************************************************************
        If e.Column.FieldName = "strEstado" Then
            Dim estado As String = objFunciones.QuitarNulo(Me.grdReparacionesView.GetRowCellValue(e.RowHandle, "strEstado"))
            Select Case estado
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White

                Case "Realizado"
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

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        ' Enter only moves focus to the accept button; it does not click it.
        If e.KeyCode = Keys.Enter Then Me.cmdAceptarMuestra.Focus()
    End Sub

End Class
