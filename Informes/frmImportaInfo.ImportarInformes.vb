' Gathers the file names checked in lstFiles, or every listed name when none is checked, and
' imports each through objInformes.ImportarFichero. The path is sDir joined to the name with no
' separator added, and the message reports the count gathered.
Partial Public Class frmImportaInfo
    ' Importa los ficheros marcados de la lista (todos si no hay ninguno marcado)
    Private Sub ImportarInformes()
        Dim lFicheros As New List(Of String)
        For i As Integer = 0 To lstFiles.ItemCount - 1
            If lstFiles.Items.Item(i).CheckState = CheckState.Checked Then lFicheros.Add(CStr(lstFiles.Items.Item(i).Value))
        Next
        If lFicheros.Count = 0 Then
            For i As Integer = 0 To lstFiles.ItemCount - 1
                lFicheros.Add(CStr(lstFiles.Items.Item(i).Value))
            Next
        End If
        For Each sFichero As String In lFicheros
            objInformes.ImportarFichero(sDir & sFichero)
        Next
        objMsgBoxVoz.Show(lFicheros.Count & " Informes importados", False, False, False, "", "")
    End Sub
End Class
