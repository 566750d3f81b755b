' Shows the images stored in ImagenesLineasDoc in a DevExpress gallery and lets the user add or
' delete them. CargaImagenes rebuilds the single gallery group from the rows matching a filter and
' saves that filter in sFiltroP. OpenImage inserts a row for the chosen file and then stores the
' picture in it. The add and delete buttons reload with sFiltroP, so CargaImagenes must run once
' before they are used. The public fields must be set before adding, because they fill the new
' row's columns.
Imports DevExpress.XtraBars

Public Class ctlGaleriaImagenes
    ''' <summary>
    ''' The only group in the gallery. The delete handler reaches it as Groups(0).
    ''' </summary>
    Private group1 As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
    Dim imageSize As New Size(100, 100)

    Public strReferencia As String
    Public nIdLinea As Integer
    Public sTipoDoc As String
    Public sNumDocumento As String
    Dim sFiltroP As String

    Public Sub New()
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        GalleryControl1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        GalleryControl1.Gallery.ShowItemText = True
        group1.Caption = "Imagenes"

        GalleryControl1.Gallery.Groups.Add(group1)
    End Sub
    ''' <summary>
    ''' sFiltro is appended as-is after the table name, so it must be a whole clause such as a WHERE
    ''' condition, or empty. Old bitmaps are disposed before the items are cleared so they don't
    ''' linger until collection.
    ''' </summary>
    Public Sub CargaImagenes(ByVal sFiltro As String)
        sFiltroP = sFiltro
        For Each gi As DevExpress.XtraBars.Ribbon.GalleryItem In group1.Items
            If gi.Image IsNot Nothing Then gi.Image.Dispose()
        Next
        group1.Items.Clear()
        Dim Sql As String = "SELECT * FROM ImagenesLineasDoc " & sFiltro
        Dim dt As DataTable = objFunciones.LlenarDataTable(Sql)
        Dim imageBytes As Byte()
        Dim dr As DataRow

        Dim ms As System.IO.MemoryStream
        Dim myBitmap As Bitmap
        Dim i As Image

        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows
                ' Open a Stream and decode a JPEG image
                imageBytes = dr.Item("imgFoto")
                ' The stream is left open because a Bitmap built from a stream needs it for the
                ' bitmap's lifetime.
                ms = New System.IO.MemoryStream(imageBytes)
                myBitmap = New Bitmap(ms)
                i = CType(myBitmap, Image)
                ' The row's nID fills the image index arguments. Delete reads ImageIndex back as
                ' the key.
                group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(i, i, "", "", dr("nID"), dr("nID"), "", ""))
            Next
        End If
    End Sub

    Public Sub OpenImage(ByVal strRefe As String, ByVal nIdLinea As Integer, ByVal sTipoDoc As String, ByVal sNumDocumento As String)
        Dim openDialog As New OpenFileDialog()
        Dim i As Image = Nothing
        Try
            Dim imageFilter As String = "*.jpg: JPEG Image |*.jpg" & "|*.bmp: Windows Bitmap |*.bmp" & "|*.gif: CompuServe GIF |*.gif" & "|*.png: Portable Network Graphics |*.png"
            openDialog.Filter = imageFilter

            If openDialog.ShowDialog() = DialogResult.OK Then
                Try
                    i = Image.FromFile(openDialog.FileName)

                    Dim sCampos As String = "nID"
                    Dim sDatos As String
                    ' The value returned here is the key for both the insert and the image save.
                    Dim nID As Integer = objFunciones.ContadorPorMaximo("ImagenesLineasDoc", "nID")
                    sDatos = nID
                    sCampos = sCampos & ",strReferencia"
                    sDatos = sDatos & ",'" & Replace(strRefe, "'", "''") & "'"
                    sCampos = sCampos & ",nIdConLinea"
                    sDatos = sDatos & "," & nIdLinea
                    sCampos = sCampos & ",sTipoDoc"
                    sDatos = sDatos & ",'" & Replace(sTipoDoc, "'", "''") & "'"
                    sCampos = sCampos & ",strNumDocumento"
                    sDatos = sDatos & ",'" & Replace(sNumDocumento, "'", "''") & "'"
                    Dim sSqlInsert As String = "INSERT INTO ImagenesLineasDoc (" & sCampos & " ) VALUES (" & sDatos & ")"
                    objFunciones.ExecuteSql(sSqlInsert)

                    Try
                        ' If storing the picture fails, the just-inserted row is deleted so no row
                        ' is left without an image. The rethrow then reaches the outer handler.
                        objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto", 0, i, nID, "Open")
                    Catch
                        EjecutarPar("DELETE FROM ImagenesLineasDoc WHERE nID=@p0", nID)
                        Throw
                    End Try
                Catch ex As Exception
                    ' A bad file, a database error, or a failed image save all end here with the
                    ' same message.
                    objMsgBoxVoz.Show("Archivo Incorrecto", False, False, False, "", "")
                End Try
            End If
        Finally
            openDialog.Dispose()
            ' Disposing the image releases the file lock taken by Image.FromFile.
            If i IsNot Nothing Then i.Dispose()
        End Try
    End Sub
    Private Sub frmGaleriaImagenes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Sets the 100 by 100 item size before the control is sized to fit.
        GalleryControl1.Gallery.ImageSize = imageSize
        Me.GalleryControl1.Size = GalleryControl1.CalcBestSize()
    End Sub

    Private Sub aceAñadir_Click(sender As Object, e As EventArgs) Handles aceAñadir.Click
        OpenImage(strReferencia, nIdLinea, sTipoDoc, sNumDocumento)
        ' Reloads even when the dialog was cancelled.
        CargaImagenes(sFiltroP)
    End Sub

    Private Sub aceEliminar_Click(sender As Object, e As EventArgs) Handles aceEliminar.Click
        Dim sSql As String
        Dim nRes As DialogResult
        ' Only the checked item is deleted. Nothing happens if none is checked.
        Dim item As DevExpress.XtraBars.Ribbon.GalleryItem = GalleryControl1.Gallery.GetCheckedItem()
        If Not item Is Nothing Then
            nRes = objMsgBoxVoz.Show("¿Desea eliminar la imagen seleccionada?", False, True, False, "", "")
            If nRes = DialogResult.Yes Then
                sSql = "DELETE FROM ImagenesLineasDoc WHERE nID=" & item.ImageIndex
                objFunciones.ExecuteSql(sSql)
                GalleryControl1.Gallery.Groups(0).Items.Remove(item)
                If item.Image IsNot Nothing Then item.Image.Dispose()
                ' The gallery is rebuilt from the database, so it matches the rows that remain.
                CargaImagenes(sFiltroP)
            End If
        End If

    End Sub
End Class
