' Loads a semicolon- or comma-separated text file into a grid for review, then inserts its rows
' into CRM_Eventos. The two buttons share dtHoja, so Abrir must run before Importar has anything
' to insert. Only file columns that also exist in the table are written, and each row gets a fresh
' numID.
Imports System.Data.SqlClient
Imports System.IO

' Importa eventos del CRM desde una hoja guardada como CSV (separada por ";" o ","): la primera
' fila lleva los nombres de las columnas de CRM_Eventos; las que la tabla no tiene se ignoran.
Public Class ctlImportarExelCRM
    Public Event ClickCerrar()
    ''' <summary>
    ''' Stays Nothing until a file is opened, and each new file replaces it.
    ''' </summary>
    Private dtHoja As DataTable

    Private Sub cmdAbrir_Click(sender As Object, e As EventArgs) Handles cmdAbrir.Click
        Dim dlg As New OpenFileDialog With {.Filter = "Hoja CSV (*.csv;*.txt)|*.csv;*.txt", .Title = "Hoja a importar"}
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim aLineas() As String = File.ReadAllLines(dlg.FileName, System.Text.Encoding.UTF8)
        If aLineas.Length = 0 Then Exit Sub
        ' Any ";" in the header line selects ";" as the separator. For example, "Fecha;Nombre"
        ' splits on ';', and "Fecha,Nombre" splits on ','.
        Dim cSeparador As Char = If(aLineas(0).Contains(";"), ";"c, ","c)
        dtHoja = New DataTable
        For Each sColumna As String In aLineas(0).Split(cSeparador)
            dtHoja.Columns.Add(sColumna.Trim)
        Next
        For i As Integer = 1 To aLineas.Length - 1
            ' Blank lines are skipped. Take cuts extra fields: with 3 header columns, "a;b;c;d"
            ' stores a, b, c. A shorter line leaves the remaining columns empty.
            If aLineas(i).Trim <> "" Then dtHoja.Rows.Add(aLineas(i).Split(cSeparador).Take(dtHoja.Columns.Count).ToArray)
        Next
        grdHoja.DataSource = dtHoja
        lblInfo.Text = dtHoja.Rows.Count & " filas en " & Path.GetFileName(dlg.FileName)
    End Sub

    Private Sub cmdImportar_Click(sender As Object, e As EventArgs) Handles cmdImportar.Click
        If dtHoja Is Nothing OrElse dtHoja.Rows.Count = 0 Then Exit Sub
        ' TOP 0 returns no rows, only the table's columns, which are used to match against the
        ' file header.
        Dim dtDestino As DataTable = clsAuxiliares.Consulta("SELECT TOP 0 * FROM CRM_Eventos")
        ' numID is left out because it comes from the counter. With header "numID;sTitulo;Foo" and
        ' no Foo column in the table, the list is just sTitulo.
        Dim lColumnas As List(Of String) = (From c As DataColumn In dtHoja.Columns Where dtDestino.Columns.Contains(c.ColumnName) AndAlso c.ColumnName <> "numID" Select c.ColumnName).ToList
        Dim sSql As String = "INSERT INTO CRM_Eventos (numID" & String.Concat(lColumnas.Select(Function(s) "," & s)) & ") VALUES (@numID" & String.Concat(lColumnas.Select(Function(s) ",@" & s)) & ")"
        For Each dr As DataRow In dtHoja.Rows
            Dim lParam As New List(Of SqlParameter) From {New SqlParameter("@numID", objFunciones.Contador("CRM", "A"))}
            For Each sColumna As String In lColumnas
                lParam.Add(New SqlParameter("@" & sColumna, If(objFunciones.QuitarNulo(dr(sColumna)) = "", DBNull.Value, dr(sColumna))))
            Next
            ' Each row runs as a separate command. If a row fails, the rows already inserted stay
            ' in the table and the message is not shown.
            clsAuxiliares.Ejecutar(sSql, lParam.ToArray)
        Next
        objMsgBoxVoz.Show(dtHoja.Rows.Count & " Eventos importados", False, False, False, "", "")
    End Sub

    Private Sub cmdCerrar_Click(sender As Object, e As EventArgs) Handles cmdCerrar.Click
        RaiseEvent ClickCerrar()
    End Sub
End Class
