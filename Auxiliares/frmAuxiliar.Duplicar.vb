' Duplicates the focused grid record, fills location fields from a postal code and styles numeric
' grid cells. The duplicate handler reads each column from the focused row, builds an INSERT under
' a freshly counted id, runs it through objFunciones and then calls CargarTabla so the grid shows
' the copy. The postal code handler fills three text boxes from lookups, and the cell style
' handler changes how numeric values look in BandedGridView1.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub aceDuplicar_Click(sender As Object, e As EventArgs) Handles aceDuplicar.Click

        Dim lCampos As String
        Dim sTexto As String

        ' Without a focused row there is nothing to copy, so the handler stops before reserving an
        ' id or touching the database.
        If BandedGridView1.GetFocusedDataRow() Is Nothing Then Exit Sub

        ' obtenemos el proximo id
        txtIdFE.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numId")

        ' duplica el registro seleccionado en la Banded Grid en otro registro
        lCampos = txtIdFE.EditValue
        ' The new id and numCdCliente go in unquoted as numeric literals, and every later value is
        ' wrapped in single quotes after CaracterNoValido processes it. The order of these lines
        ' must match the column list in the INSERT below, position by position.
        lCampos = lCampos & "," & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("numCdCliente"))
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strNombre")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strNumero")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strTipoRol")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strContacto")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strEmail")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strTel")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strNotas")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strDomici")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strCodPos")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strPoblaci")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strProvinc")) & "'"
        lCampos = lCampos & ",'" & objFunciones.CaracterNoValido(BandedGridView1.GetFocusedDataRow().Item("strPais")) & "'"

        ' The new id plus the thirteen copied values give fourteen entries, matching the fourteen
        ' columns named here, so adding a column means adding it both here and in the
        ' concatenation above.
        lSql = "INSERT INTO " & sTabla & " (numId, numCdCliente, strNombre, strNumero, strTipoRol, strContacto, strEmail, strTel, strNotas, strDomici, strCodPos, strPoblaci, strProvinc, strPais) VALUES (" & lCampos & ")"
        Call objFunciones.ExecuteSql(lSql)

        sTexto = "DUPLICADO" & vbCrLf & "Centro Administrativo: " & vbCrLf & txtIDCategoria.EditValue & " Número: " & txtNumeroFE.Text

        ' Reloading after the insert lets the grid show the new copy.
        Call CargarTabla()

    End Sub

    Private Sub txtCodPosFE_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodPosFE.KeyDown
        ' Only Enter triggers the lookup, and an empty code skips it so the three fields keep
        ' their current values.
        If (e.KeyCode = Keys.Enter) Then
            If txtCodPosFE.Text = "" Then Exit Sub

            ' Each field is a separate lookup in the CodPos table by strCodigo, returning the
            ' named column for the typed code.
            txtPoblacionFE.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPosFE.Text, Funciones.NumTipoDato.cdTipoVarChar, Funciones.NumTipoDato.cdTipoVarChar, "")
            txtProvinciaFE.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPosFE.Text, Funciones.NumTipoDato.cdTipoVarChar, Funciones.NumTipoDato.cdTipoVarChar, "")
            txtPaisFE.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", txtCodPosFE.Text, Funciones.NumTipoDato.cdTipoVarChar, Funciones.NumTipoDato.cdTipoVarChar, "")
        End If
    End Sub

    Private Sub BandedGridView1_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle

        ' Only numeric column types get styling, and string or other columns keep the default
        ' look.
        Select Case e.Column.ColumnType

            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType <> Type.GetType("System.String") Then
                    ' Null cells are skipped so the comparisons below never see DBNull.
                    If Not IsDBNull(e.CellValue) Then
                        ' A zero is hidden by painting the text in the background color, so 0
                        ' shows as an empty cell, while -3.5 turns red and 12 stays unchanged.
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                        If e.CellValue < 0 Then e.Appearance.ForeColor = Color.Red
                    End If
                End If
            Case Type.GetType("System.String")

            Case Else

        End Select
    End Sub

End Class
