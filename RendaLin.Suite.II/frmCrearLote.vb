' Creates a bundle article from a reference, description, family and subfamily, together with its
' component lines taken from the grid view `_View`. The click handler validates the inputs and
' rejects a reference already in Articulos. It then inserts the article row with bolLote set to 1.
' After that it writes one Lotes row per grid row and stores the summed line amounts as the bundle
' price on every one of those rows. `AltaLote` must succeed before `CrearComposicionLote` runs,
' and `_View` must already hold the component rows when the button is pressed.
Imports Funciones
Imports Informes
Imports Auxiliares
Imports MODELO

Public Class frmCrearLote
    ''' <summary>
    ''' Public so the caller can fill it with components before the form is used. Rows are read by
    ''' the column names strReferencia, strDescripcion, numLeidas and numPrecio. With zero rows no
    ''' Lotes line is written, and the bundle price ends as 0.
    ''' </summary>
    Public _View As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Private Sub frmCrearLote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills both lookups so that their EditValue can later be stored as the family and
        ' subfamily codes.
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
    End Sub

    Private Sub btnCrearLote_Click(sender As Object, e As EventArgs) Handles btnCrearLote.Click
        ' Checks run in screen order, and only the first empty field is reported and focused.
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("La Referencia para este Lote no puede estar vacía.", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If
        If txtDescripcion.Text = "" Then
            objMsgBoxVoz.Show("La Descripción para este Lote no puede estar vacía.", False, False, False, "", "")
            txtDescripcion.Focus()
            Exit Sub
        End If
        If slueFamilias.Text = "" Then
            objMsgBoxVoz.Show("La Familia para este Lote no puede estar vacía.", False, False, False, "", "")
            slueFamilias.Focus()
            Exit Sub
        End If
        If slueSubFamilias.Text = "" Then
            objMsgBoxVoz.Show("La SubFamilia para este Lote no puede estar vacía.", False, False, False, "", "")
            slueSubFamilias.Focus()
            Exit Sub
        End If

        ' A non-empty result is taken to mean the reference is already in Articulos, so a bundle
        ' can never share a reference with an existing article.
        Dim StrError As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.cadena, NumTipoDato.cadena, "")
        If StrError <> "" Then
            objMsgBoxVoz.Show("La Referencia para este lote ya existe en la ficha de Articulos", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' The composition is only attempted once the article row exists, because AltaLote turns
        ' any exception into False.
        Dim blnResultado As Boolean = AltaLote()
        If blnResultado = True Then
            blnResultado = CrearComposicionLote()
            ' A bundle whose lines were not all stored is taken out again, lines and article, so
            ' that the user can create it anew.
            If blnResultado = False Then
                objFunciones.ExecuteSql("DELETE FROM Lotes WHERE strLote=@p0", txtReferencia.Text)
                objFunciones.ExecuteSql("DELETE FROM Articulos WHERE strReferencia=@p0", txtReferencia.Text)
            End If
        End If
        If blnResultado = True Then
            objMsgBoxVoz.Show("El lote se ha creado con exito.", False, False, False, "", "")
            Me.Close()
        Else
            objMsgBoxVoz.Show("El lote no se ha creado.", False, False, False, "", "")
        End If
    End Sub
    Private Function TextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        ' Turns Nothing or DBNull into an empty string and doubles single quotes, so O'Neil
        ' becomes O''Neil inside the quoted SQL literals.
        Return CStr(valor).Replace("'", "''")
    End Function
    Private Function AltaLote() As Boolean
        Try
            Dim strSqlGenerado As String = ""

            Dim strCampos As String = "strReferencia"
            Dim strValores As String = "'" & TextoSql(txtReferencia.Text) & "'"

            strCampos &= ",fecAlta"
            ' The creation date is written as text in day/month/year form from the current clock.
            strValores &= ",'" & Format(Now(), "dd/MM/yyyy") & "'"

            strCampos &= ",strDescripcion"
            strValores &= ",'" & TextoSql(txtDescripcion.Text) & "'"

            strCampos &= ",strCodFamilia"
            strValores &= ",'" & TextoSql(slueFamilias.EditValue) & "'"

            strCampos &= ",strCodSubFamilia"
            strValores &= ",'" & TextoSql(slueSubFamilias.EditValue) & "'"

            strCampos &= ",bolLote"
            strValores &= ",1"

            strSqlGenerado = "INSERT INTO Articulos " &
                 "(" & strCampos & ")" &
                 " VALUES (" & strValores & ")"

            objFunciones.ExecuteSql(strSqlGenerado)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Function CrearComposicionLote() As Boolean
        Try
            Dim strSqlGenerado As String, strCampos As String, strValores As String
            Dim lngNextIdLote As Integer
            ' Each grid row becomes one Lotes row keyed by the bundle reference in strLote.
            For lngBucle = 0 To _View.RowCount - 1
                ' The counter is read again on each pass after the previous row was inserted, so
                ' every line gets its own nIdLote.
                lngNextIdLote = objFunciones.ContadorPorMaximo("Lotes", "nIdLote")
                strCampos = "nIdLote"
                ' The integer id is turned into text implicitly and starts the value list
                ' unquoted.
                strValores = lngNextIdLote
                strCampos &= ",strLote"
                strValores &= ",'" & TextoSql(txtReferencia.Text) & "'"
                strCampos &= ",strDescriLote"
                strValores &= ",'" & TextoSql(txtDescripcion.Text) & "'"
                strCampos &= ",strReferencia"
                strValores &= ",'" & TextoSql(_View.GetRowCellValue(lngBucle, "strReferencia")) & "'"
                strCampos &= ",strDescripcion"
                strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(_View.GetRowCellValue(lngBucle, "strDescripcion"))) & "'"
                ' The cost is looked up in Articulos by the component's reference rather than
                ' taken from the grid.
                Dim numCoste As Single = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", objFunciones.QuitarNulo(_View.GetRowCellValue(lngBucle, "strReferencia")), NumTipoDato.cadena, NumTipoDato.numerico, "")
                strCampos &= ",numCoste"
                strValores &= "," & objFunciones.PuntosXComas(numCoste, False)
                strCampos &= ",numCdAlmacen"
                ' The warehouse is fixed at 1 and the discount at 0. numPrecioLote starts at 0
                ' until the total is written back below.
                strValores &= ",1"
                strCampos &= ",numCantidad"
                strValores &= "," & objFunciones.QuitarNuloN(_View.GetRowCellValue(lngBucle, "numLeidas"))
                strCampos &= ",numDto"
                strValores &= "," & 0
                strCampos &= ",numPrecio"
                strValores &= "," & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(_View.GetRowCellValue(lngBucle, "numPrecio")), False)
                strCampos &= ",numImporte"
                ' The line amount is price times units read, for example 2.5 × 4 = 10. Missing
                ' cells count as zero through QuitarNuloN.
                strValores &= "," & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(_View.GetRowCellValue(lngBucle, "numPrecio")) * objFunciones.QuitarNuloN(_View.GetRowCellValue(lngBucle, "numLeidas")), False)
                strCampos &= ",numPrecioLote"
                strValores &= ",0"

                strSqlGenerado = "INSERT INTO Lotes " &
                       "(" & strCampos & ")" &
                       " VALUES (" & strValores & ")"
                ' Stops at the first failed insert. The caller then deletes every Lotes row for
                ' this reference, including the ones already stored.
                If Not objFunciones.ExecuteSql(strSqlGenerado) Then Return False
            Next
            'Calcular el precio del lote
            Dim numPrecio As Single
            ' With no matching rows SUM returns NULL, so the total stays 0.
            strSqlGenerado = "SELECT SUM(numImporte) AS PrecioLote FROM Lotes WHERE strLote='" & TextoSql(txtReferencia.Text) & "'"
            Dim objDt As DataTable = objFunciones.LlenarDataTable(strSqlGenerado)
            If objDt.Rows.Count > 0 AndAlso Not IsDBNull(objDt.Rows(0)("PrecioLote")) Then
                Dim objDr As DataRow = objDt.Rows(0)
                numPrecio = objDr("PrecioLote")
            End If
            ' Every line of the bundle gets the same total. For example, lines worth 10 and 5 both
            ' receive 15.
            If Not objFunciones.ExecuteSql("UPDATE Lotes SET numPrecioLote=" & objFunciones.PuntosXComas(numPrecio, False) & " WHERE strLote='" & TextoSql(txtReferencia.Text) & "'") Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
