' Lets the user view and overwrite a per-year document-number counter kept in the Contadores
' table. The chosen series names a column, and the row is keyed by document type, sales or
' purchases, and year. Reading and writing build that key the same way. Both check the series
' through ColumnaContador before it reaches SQL. After writing, the click handler calls
' SeleccionarContador to reread the stored value, which also resets the entry box to 0.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the stored counter for the series into txtNumero and shows the gaps panel. If the
    ''' series is empty or unknown, it opens the series popup instead.
    ''' </summary>
    Private Sub SeleccionarContador(Optional ByVal sSerie As String = "")
        Dim sSql As String
        Dim sNombreTabla As String
        Dim dtRes As DataTable
        Dim dRow As DataRow
        ' An empty year becomes 0 so that the check below rejects it.
        If txtAño.Text = "" Then txtAño.EditValue = 0
        If rgContadores.SelectedIndex = 0 Then
            sNombreTabla = "VENTAS"
        Else
            sNombreTabla = "COMPRAS"
        End If
        If sSerie = "" Then
            slueSerie.ShowPopup()
            Exit Sub
        End If
        ' The series is concatenated into the SQL as a column name, so only a name that
        ' ColumnaContador returns, in the table's own casing, is used.
        sSerie = ColumnaContador(sSerie)
        If sSerie = "" Then
            slueSerie.ShowPopup()
            Exit Sub
        End If

        If txtAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            txtAño.Focus()
            Exit Sub
        End If
        If cboTipo.Text = "" Then
            ' An empty type is defaulted to FACTURA and the method returns, so the user has to
            ' trigger the read again.
            cboTipo.Text = "FACTURA"
            cboTipo.Focus()
            Exit Sub
        End If
        ' For example, PEDIDO with purchases and year 2024 gives NomTabla 'PEDIDOSCOMPRAS2024'.
        ' The FACTURA prefix stays singular, unlike the other three.
        Select Case cboTipo.Text
            Case "PRESUPUESTO"
                sSql = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='" & "PRESUPUESTOS" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
            Case "PEDIDO"
                sSql = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='" & "PEDIDOS" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
            Case "ALBARÁN"
                sSql = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='" & "ALBARANES" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
            Case "FACTURA"
                sSql = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='" & "FACTURA" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
        End Select

        dtRes = objFunciones.LlenarDataTable(sSql)
        ' When no row exists for that key, the number shows as 0.
        If dtRes.Rows.Count > 0 Then
            dRow = dtRes.Rows(0)
            txtNumero.EditValue = dRow(sSerie)

        Else
            txtNumero.EditValue = 0
        End If

        ' This clears the entry box, so a new counter value has to be typed before updating.
        txtContador.EditValue = 0
        PanelControlHuecos.Visible = True

    End Sub


    Private Sub cmdActuContador_Click(sender As Object, e As EventArgs) Handles cmdActuContador.Click
        Dim sSql As String
        Dim sNombreTabla As String
        Dim sColumna As String
        Dim lContador As Long
        ' Nothing is validated or written unless the user confirms with Yes.
        Dim result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar el Contador?", False, True, False, "", "")
        If result <> MsgBoxResult.Yes Then Exit Sub
        If rgContadores.SelectedIndex = 0 Then
            sNombreTabla = "VENTAS"
        Else
            sNombreTabla = "COMPRAS"
        End If
        If slueSerie.Text = "" Then
            slueSerie.ShowPopup()
            Exit Sub
        End If

        If txtAño.Text = "" Then txtAño.EditValue = 0
        If txtAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            txtAño.Focus()
            Exit Sub
        End If
        If cboTipo.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Documento", False, False, False, "", "")
            cboTipo.Focus()
            Exit Sub
        End If
        sColumna = ColumnaContador(slueSerie.Text)
        If sColumna = "" Then
            slueSerie.ShowPopup()
            Exit Sub
        End If
        ' Non-numeric input keeps focus on the counter box and writes nothing.
        If Not Long.TryParse(Convert.ToString(txtContador.EditValue), lContador) Then
            txtContador.Focus()
            Exit Sub
        End If
        ' Invariant formatting keeps the SQL number literal free of culture-specific characters.
        Dim sValor As String = lContador.ToString(Globalization.CultureInfo.InvariantCulture)
        Select Case cboTipo.Text
            Case "PRESUPUESTO"
                sSql = "UPDATE Contadores SET " & sColumna & "=" & sValor & " WHERE NomTabla='" & "PRESUPUESTOS" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
            Case "PEDIDO"
                sSql = "UPDATE Contadores SET " & sColumna & "=" & sValor & " WHERE NomTabla='" & "PEDIDOS" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
            Case "ALBARÁN"
                sSql = "UPDATE Contadores SET " & sColumna & "=" & sValor & " WHERE NomTabla='" & "ALBARANES" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
            Case "FACTURA"
                sSql = "UPDATE Contadores SET " & sColumna & "=" & sValor & " WHERE NomTabla='" & "FACTURA" & sNombreTabla & Convert.ToString(txtAño.EditValue).Replace("'", "''") & "'"
        End Select
        ' If no row matches the key, the UPDATE changes nothing, and the reread below then shows
        ' 0.
        objFunciones.ExecuteSql(sSql)
        ' Rereads the shown number for the chosen series.
        SeleccionarContador(slueSerie.Text)
    End Sub

    ''' <summary>
    ''' Reads only the column schema, since WHERE 1=0 returns no rows. It returns the matching
    ''' column name compared without case, or "" when there is no match.
    ''' </summary>
    Private Function ColumnaContador(ByVal sSerie As String) As String
        Dim dtCols As DataTable = objFunciones.LlenarDataTable("SELECT * FROM Contadores WHERE 1=0")
        For Each col As DataColumn In dtCols.Columns
            If String.Equals(col.ColumnName, sSerie, StringComparison.OrdinalIgnoreCase) Then Return col.ColumnName
        Next
        Return ""
    End Function


    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

End Class
