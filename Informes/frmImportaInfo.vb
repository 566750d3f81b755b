Imports System.IO

Public Class frmImportaInfo
    Dim sDir As String
    Private Sub Ruta()
        Dim sFileName As String
        Dim Stream As System.IO.Stream = Nothing
        Dim fileDialog As New OpenFileDialog

        fileDialog.InitialDirectory = "c:\"
        fileDialog.Filter = "axs Informes (*.axs)|*.axs|Importar Informes (*.axs)|*.axs"
        ' FilterIndex is 1-based, so this selects the second filter entry.
        fileDialog.FilterIndex = 2
        fileDialog.RestoreDirectory = True

        If (fileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Try

                ' The stream is only checked for Nothing and closed.
                Stream = fileDialog.OpenFile

                If (Stream IsNot Nothing) Then
                    Dim sFileName1 As String
                    Dim sCadena As String
                    Dim i As Integer
                    sCadena = fileDialog.FileName

                    If sCadena <> "" Then
                        Dim n As Integer
                        n = Len(sCadena)
                        ' Scans backwards for the last "\" or "/" so sDir keeps the trailing separator,
                        ' e.g. "C:\Rep\a.axs" gives "C:\Rep\", ready for "*.axs" to be appended.
                        For i = n To 0 Step -1
                            If i > 0 Then
                                sDir = Mid(sCadena, i, 1)
                                If sDir = "\" Or sDir = "/" Then
                                    sDir = Mid(sCadena, 1, i)
                                    Exit For
                                End If
                            Else

                                Exit For
                            End If
                        Next i
                    End If

                    'determinamos todos los files de la carpeta sDir con extensión axs
                    sFileName1 = sDir & "*.axs"
                    ' The Directory attribute lets Dir also return matching folders, which is why
                    ' "." and ".." are filtered below.
                    sFileName = Dir$(sFileName1, FileAttribute.Directory)  ' Recupera el primer archivo .axs

                    'hacemos un bucle utilizando la función Dir para recuperar todos los archivos de la carpeta
                    lstFiles.Items.Clear() 'Vacio la lista
                    While sFileName <> "" 'Mientras haya archivos
                        If sFileName <> "." And sFileName <> ".." Then
                            lstFiles.Items.Add(sFileName)
                        End If
                        ' Dir with no arguments continues the search started above, so no other
                        ' Dir call may run inside this loop.
                        sFileName = Dir()

                    End While

                    ' Import is offered only after a folder has been listed, since the button
                    ' starts hidden.
                    nbImportar.Visible = True

                End If
            Catch Ex As Exception

                MessageBox.Show(Ex.Message)

            Finally

                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (Stream IsNot Nothing) Then Stream.Close()
            End Try
        End If

    End Sub

    Private Sub frmImportaInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub nbImportar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImportar.ElementClick
        ImportarInformes()
    End Sub

    Private Sub nbRuta_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRuta.ElementClick
        Ruta()
    End Sub
End Class
