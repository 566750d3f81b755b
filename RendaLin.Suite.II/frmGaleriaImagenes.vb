' Lets a user attach up to four pictures to one document line, scale each one, and store them
' together in one ImagenesLineasDoc row keyed by nIdConLinea. The caller sets the public line
' fields and may call CargaImagenes to fill the slots from an existing row. When the form closes,
' the Closed handler hands those same fields to GuardarImage. Importing or resizing a slot reads
' the chosen file again, scales it through Redimensionar so its height comes out near that slot's
' nCoef value in pixels, writes the result to a numbered JPEG under C:\Temp and shows it. Saving
' captures each picture box as the control renders it, so the stored picture matches what was on
' screen at the box's size.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Layout
Imports Funciones
Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Dialog holding four image slots for one document line. Each slot has a picture box, an import
''' button, a larger and a smaller button, and a remove button. Whatever the slots show when the
''' form closes replaces the stored row for the line, unless loading that row failed.
''' </summary>
Public Class frmGaleriaImagenes
    ''' <summary>
    ''' These caller-set values fill the text and key columns of the row GuardarImage inserts. The
    ''' Closed handler reads them at close time, so they must be assigned before the form closes.
    ''' </summary>
    Public strReferencia As String
    Public nIdLinea As Integer
    Public sTipoDoc As String
    Public sNumDocumento As String
    Private sFiltroP As String
    ''' <summary>
    ''' Holds the nID of the row loaded by CargaImagenes. GuardarImage replaces it with a fresh
    ''' counter value before writing any image.
    ''' </summary>
    Private nId As Integer
    ''' <summary>
    ''' Holds the path of the file last imported into each slot, which every resize click reads
    ''' again. It stays empty for a slot filled from the database, and removing the slot's image
    ''' does not clear it.
    ''' </summary>
    Private sRuta1 As String = ""
    Private sRuta2 As String = ""
    Private sRuta3 As String = ""
    Private sRuta4 As String = ""
    ''' <summary>
    ''' Target height in pixels for each slot's scaled image. It starts at 100 and moves by 5 per
    ''' resize click. It is kept across imports and removals, so a new file in the slot gets the
    ''' size last chosen.
    ''' </summary>
    Private nCoef1 As Long = 100
    Private nCoef2 As Long = 100
    Private nCoef3 As Long = 100
    Private nCoef4 As Long = 100
    ''' <summary>
    ''' Set when CargaImagenes fails, so that closing keeps the stored row instead of rewriting it
    ''' from slots that were not loaded.
    ''' </summary>
    Private bErrorCarga As Boolean
    ''' <summary>
    ''' sFiltro is appended right after the table name, so the caller passes the whole clause,
    ''' including WHERE. Only the first returned row is shown. An error is shown, and the slots
    ''' not yet loaded stay empty.
    ''' </summary>
    Public Sub CargaImagenes(ByVal sFiltro As String)
        Dim sSql As String
        Dim objDs As DataTable
        Dim dr As DataRow
        sFiltroP = sFiltro
        Try
            sSql = "SELECT * FROM ImagenesLineasDoc " & sFiltro
            objDs = objFunciones.LlenarDataTable(sSql)
            ' With no matching row nothing is loaded and bErrorCarga stays False, so closing still
            ' inserts a fresh row for the line.
            If objDs.Rows.Count > 0 Then
                dr = objDs.Rows(0)
                nId = dr("nID")
                If IsDBNull(dr("imgFoto")) = False Then
                    ' Vinculo fetches each picture by the nId just read, one call per image column
                    ' that is not null.
                    picImage1.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto", "nID", nId, NumTipoDato.adEntero, NumTipoDato.adLongVarBinary, "")
                    ' Only a column that held an image reveals its slot's three buttons; null
                    ' columns leave that slot's buttons untouched.
                    cmdImage1Eliminar.Visible = True
                    cmdImage1mas.Visible = True
                    cmdImage1menos.Visible = True
                End If
                If IsDBNull(dr("imgFoto2")) = False Then
                    picImage2.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto2", "nID", nId, NumTipoDato.adEntero, NumTipoDato.adLongVarBinary, "")
                    cmdImage2Eliminar.Visible = True
                    cmdImage2mas.Visible = True
                    cmdImage2menos.Visible = True
                End If
                If IsDBNull(dr("imgFoto3")) = False Then
                    picImage3.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto3", "nID", nId, NumTipoDato.adEntero, NumTipoDato.adLongVarBinary, "")
                    cmdImage3Eliminar.Visible = True
                    cmdImage3mas.Visible = True
                    cmdImage3menos.Visible = True
                End If
                If IsDBNull(dr("imgFoto4")) = False Then
                    picImage4.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto4", "nID", nId, NumTipoDato.adEntero, NumTipoDato.adLongVarBinary, "")
                    cmdImage4Eliminar.Visible = True
                    cmdImage4mas.Visible = True
                    cmdImage4menos.Visible = True
                End If
            End If
        Catch exc As Exception
            ' A failure after some slots were already filled still blocks the rewrite on close, so
            ' a partly loaded form never replaces the stored row.
            bErrorCarga = True
            MessageBox.Show(exc.Message, " Atención !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces every row for the line with one new row. It deletes by nIdConLinea, inserts the key
    ''' and text columns, then writes each non-empty slot into its imgFoto column through the new
    ''' nId. The row is inserted even when all four slots are empty. The nIdLinea parameter hides
    ''' the field of the same name.
    ''' </summary>
    Public Sub GuardarImage(ByVal strRefe As String, ByVal nIdLinea As Integer, ByVal sTipoDoc As String, ByVal sNumDocumento As String)
        Dim sSql As String
        sSql = "DELETE FROM ImagenesLineasDoc WHERE nIdConLinea=" & nIdLinea
        objFunciones.ExecuteSql(sSql)
        Dim strCa As String
        Dim strVa As String
        strCa = "nID"
        ' Contador supplies the new nID, and the later GuardarImagen calls use it to find the row
        ' just inserted.
        nId = objFunciones.Contador("ImagenesLineasDoc", "A")
        strVa = nId
        strCa += ",strReferencia"
        ' Single quotes in the text values are doubled so they stay inside the SQL string
        ' literals. nIdLinea is an Integer and goes in without quotes.
        strVa += ",'" & Replace(strRefe, "'", "''") & "'"
        strCa += ",nIdConLinea"
        strVa += "," & nIdLinea
        strCa += ",sTipoDoc"
        strVa += ",'" & Replace(sTipoDoc, "'", "''") & "'"
        strCa += ",strNumDocumento"
        strVa += ",'" & Replace(sNumDocumento, "'", "''") & "'"
        sSql = "INSERT INTO ImagenesLineasDoc (" & strCa & " ) VALUES (" & strVa & ")"
        objFunciones.ExecuteSql(sSql)
        Dim img As Image
        If picImage1.Image IsNot Nothing Then
            Dim bmp As Drawing.Bitmap
            ' The box is rendered at its own width and height, so the stored picture is what the
            ' control shows at that size, not the pixels of picImage1.Image.
            bmp = New Drawing.Bitmap(picImage1.Width, picImage1.Height)
            picImage1.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, Me.picImage1.Width, Me.picImage1.Height))
            ' Saving this in-memory bitmap without naming a format uses the PNG encoder whatever
            ' the extension. The file is then read back as an Image for GuardarImagen.
            bmp.Save("c:/temp/img.jpg")
            ' fs is closed only after GuardarImagen, because an Image from FromStream needs its
            ' stream open while it is used. Closing it before the next slot's Save lets that Save
            ' overwrite the same temp file.
            Dim fs As New FileStream("c:\temp\img.jpg", FileMode.Open)
            img = Image.FromStream(fs)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto", 0, img, nId, "Open")
            fs.Close()
        End If
        ' Slots 2 to 4 repeat the same render, temp file and write steps into imgFoto2, imgFoto3
        ' and imgFoto4.
        If picImage2.Image IsNot Nothing Then
            Dim bmp As Drawing.Bitmap
            bmp = New Drawing.Bitmap(picImage2.Width, picImage2.Height)
            picImage2.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, Me.picImage2.Width, Me.picImage2.Height))
            bmp.Save("c:/temp/img.jpg")
            Dim fs As New FileStream("c:\temp\img.jpg", FileMode.Open)
            img = Image.FromStream(fs)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto2", 0, img, nId, "Open")
            fs.Close()
        End If
        If picImage3.Image IsNot Nothing Then
            Dim bmp As Drawing.Bitmap
            bmp = New Drawing.Bitmap(picImage3.Width, picImage3.Height)
            picImage3.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, Me.picImage3.Width, Me.picImage3.Height))
            bmp.Save("c:/temp/img.jpg")
            Dim fs As New FileStream("c:\temp\img.jpg", FileMode.Open)
            img = Image.FromStream(fs)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto3", 0, img, nId, "Open")
            fs.Close()
        End If
        If picImage4.Image IsNot Nothing Then
            Dim bmp As Drawing.Bitmap
            bmp = New Drawing.Bitmap(picImage4.Width, picImage4.Height)
            picImage4.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, Me.picImage4.Width, Me.picImage4.Height))
            bmp.Save("c:/temp/img.jpg")
            Dim fs As New FileStream("c:\temp\img.jpg", FileMode.Open)
            img = Image.FromStream(fs)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto4", 0, img, nId, "Open")
            fs.Close()
        End If
        Try
            ' One temp path serves all four slots, so a single delete clears it. Any failure here
            ' is ignored, for example the missing file when no slot held an image.
            My.Computer.FileSystem.DeleteFile("c:\temp\img.jpg")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Saving runs on every close, however the form is closed, unless loading failed. The line's
    ''' row is therefore deleted and rewritten, even when nothing changed.
    ''' </summary>
    Private Sub frmGaleriaImagenes_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' The new row takes the caller's field values, not anything read by CargaImagenes.
        If Not bErrorCarga Then GuardarImage(strReferencia, nIdLinea, sTipoDoc, sNumDocumento)
    End Sub

    Private Sub frmGaleriaImagenes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Writes slot 1's image as JPEG at quality 25 to a fixed path.
        SaveJPGWithCompressionSetting(picImage1.Image, "C:\ImageTemp.jpg", 25)
    End Sub
    ''' <summary>
    ''' Encodes image as JPEG, passing lCompression as the Encoder.Quality value; lower values give
    ''' smaller files with more loss. Any failure in Save, including a null image or no JPEG encoder
    ''' found, appears in a message box and is not thrown to the caller.
    ''' </summary>
    Public Shared Sub SaveJPGWithCompressionSetting(ByVal image As Image, ByVal szFileName As String, ByVal lCompression As Long)
        Dim eps As New EncoderParameters(1)
        eps.Param(0) = New EncoderParameter(Encoder.Quality, lCompression)
        Dim ici As ImageCodecInfo
        ici = GetEncoderInfo("image/jpeg")
        Try
            image.Save(szFileName, ici, eps)
        Catch ex As Exception
            MessageBox.Show(ex.Message, " Atención !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Scans the installed encoders in order and returns the first whose MimeType equals mimeType.
    ''' When none match it returns Nothing, which callers must handle.
    ''' </summary>
    Public Shared Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function
    ''' <summary>
    ''' Turns percentages into a pixel size: a 600 x 400 image at 25 and 25 gives 150 x 100. The
    ''' divisions yield Double and are rounded when assigned to Integer. The source's horizontal DPI
    ''' is used for both axes of the new bitmap.
    ''' </summary>
    Private Function Redimensionar(ByVal imagen As Image, ByVal SizeHorizontalPercent As Integer, ByVal SizeVerticalPercent As Integer) As Image
        Dim hAncho As Integer = (imagen.Width * SizeHorizontalPercent) / 100
        Dim hAlto As Integer = (imagen.Height * SizeVerticalPercent) / 100
        Dim resolucion As Integer = Convert.ToInt32(imagen.HorizontalResolution)
        Return Redimensionar(imagen, hAncho, hAlto, resolucion)
    End Function

    ''' <summary>
    ''' Draws Imagen scaled into a new 32-bit bitmap of Ancho x Alto using bicubic interpolation,
    ''' encodes it as JPEG in memory and returns the decoded result. The image passed in is left
    ''' unchanged. A width or height of zero makes the Bitmap constructor throw.
    ''' </summary>
    Private Function Redimensionar(ByVal Imagen As Image, ByVal Ancho As Integer, _
   ByVal Alto As Integer, ByVal resolucion As Integer) As Image
        Using bmpRedimensionada As New Bitmap(Ancho, Alto, _
            System.Drawing.Imaging.PixelFormat.Format32bppRgb)

            bmpRedimensionada.SetResolution(resolucion, resolucion)

            Using grafico As Graphics = Graphics.FromImage(bmpRedimensionada)
                grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                grafico.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                grafico.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

                ' The source rectangle covers the whole image, so the image is stretched to the
                ' target size. The callers pass equal percentages, which keeps the aspect ratio.
                grafico.DrawImage(Imagen, New Rectangle(0, 0, Ancho, Alto), _
                    New Rectangle(0, 0, Imagen.Width, Imagen.Height), GraphicsUnit.Pixel)

                ' msImagen is left open because the Image returned by FromStream reads from it for
                ' as long as that Image lives.
                Dim msImagen As New MemoryStream()
                bmpRedimensionada.Save(msImagen, Drawing.Imaging.ImageFormat.Jpeg)

                ' The decoded JPEG does not depend on bmpRedimensionada, which the Using block
                ' disposes right after. Its RawFormat is JPEG, so a later Save to a file writes
                ' JPEG.
                Imagen = Bitmap.FromStream(msImagen)
            End Using
        End Using
        Return Imagen
    End Function

    ''' <summary>
    ''' Imports a file into slot 1; cancelling the dialog changes nothing. The scale percent aims at
    ''' a height of nCoef1 pixels. For example, a 400 px tall file with nCoef1 at 100 gives 100 *
    ''' 100 / 400 = 25, so Redimensionar returns a 25 % copy 100 px high.
    ''' </summary>
    Private Sub cmdImagen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImagen1.Click
        Dim imagen As Image = Nothing
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"

        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sRuta1 = OpenFileDialog1.FileName


            imagen = Image.FromFile(sRuta1)
            Dim fs As FileStream = New FileStream(sRuta1, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim img As System.Drawing.Image
            Dim altoPX As Single
            Dim dpiHorizontales As Single
            Dim coeficiente As Single
            ' The second read through fs only supplies the height for the percent and is closed
            ' right after; the pixels come from the Image.FromFile call above.
            img = System.Drawing.Image.FromStream(fs)
            dpiHorizontales = img.Width
            altoPX = img.Height
            coeficiente = nCoef1 * 100 / altoPX
            fs.Close()
            fs = Nothing
            imagen = Redimensionar(imagen, coeficiente, coeficiente)
            Dim lRuta As Long
            ' Contador gives a new number on each call, so each import or resize writes its own
            ' ImagenLinea file. No Save ever targets a file that an earlier Image.FromFile still
            ' holds open.
            lRuta = objFunciones.Contador("Ima", "A")
            imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            ' The picture box shows the image loaded back from that file, which keeps the file
            ' open while it is displayed.
            picImage1.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            ' Resize and remove become available only once the slot has an image.
            cmdImage1mas.Visible = True
            cmdImage1menos.Visible = True
            cmdImage1Eliminar.Visible = True
        End If
    End Sub
    Private Sub cmdImage1menos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage1menos.Click
        Dim imagen As Image = Nothing
        ' Resizes the imported file in sRuta1. An image loaded from the database has no file, so
        ' the click leaves it as it is.
        If sRuta1 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta1, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta1)
        ' nCoef1 has no lower bound. Twenty clicks from 100 reach 0, the percent becomes 0, and
        ' the Bitmap constructor in Redimensionar throws. A very tall file reaches a zero percent
        ' sooner.
        nCoef1 = nCoef1 - 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        ' The Single percent is rounded to Integer when passed to Redimensionar, so the height
        ' only approaches nCoef1. For a 400 px file with nCoef1 at 95, 23.75 rounds to 24 and the
        ' height becomes 96.
        coeficiente = nCoef1 * 100 / altoPX
        fs.Close()
        fs = Nothing
        ' The original file is scaled, not the image on screen. The size therefore depends only on
        ' nCoef1, and each result is a single JPEG encode from the source.
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage1.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Grows slot 1 by raising its target height 5 pixels. Unlike the other resize handlers, it
    ''' puts the result straight into the picture box without a numbered temp file.
    ''' </summary>
    Private Sub cmdImage1mas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage1mas.Click
        Dim imagen As Image = Nothing
        If sRuta1 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta1, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta1)
        nCoef1 = nCoef1 + 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef1 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        picImage1.Image = imagen
    End Sub
    ''' <summary>
    ''' Slot 2 import follows the same steps as slot 1, using sRuta2, nCoef2 and picImage2.
    ''' </summary>
    Private Sub cmdImagen2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImagen2.Click
        Dim imagen As Image = Nothing
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"

        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Choosing a file replaces sRuta2, so later resize clicks work from this file, while
            ' nCoef2 keeps its current value.
            sRuta2 = OpenFileDialog1.FileName

            imagen = Image.FromFile(sRuta2)
            Dim fs As FileStream = New FileStream(sRuta2, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim img As System.Drawing.Image
            Dim altoPX As Single
            Dim dpiHorizontales As Single
            Dim coeficiente As Single
            img = System.Drawing.Image.FromStream(fs)
            dpiHorizontales = img.Width
            altoPX = img.Height
            coeficiente = nCoef2 * 100 / altoPX
            fs.Close()
            fs = Nothing
            imagen = Redimensionar(imagen, coeficiente, coeficiente)
            Dim lRuta As Long
            lRuta = objFunciones.Contador("Ima", "A")
            imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            picImage2.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            cmdImage2mas.Visible = True
            cmdImage2menos.Visible = True
            cmdImage2Eliminar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shrinks slot 2 exactly as slot 1 is shrunk. Without an imported file the click does nothing.
    ''' </summary>
    Private Sub cmdImage2menos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage2menos.Click
        Dim imagen As Image = Nothing
        If sRuta2 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta2, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta2)
        nCoef2 = nCoef2 - 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef2 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage2.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Grows slot 2 by adding 5 to nCoef2. Unlike slot 1's grow, it shows the result through a new
    ''' temp file.
    ''' </summary>
    Private Sub cmdImage2mas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage2mas.Click
        Dim imagen As Image = Nothing
        If sRuta2 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta2, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta2)
        nCoef2 = nCoef2 + 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef2 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage2.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Slot 3 import follows the same steps as slot 1, using sRuta3, nCoef3 and picImage3.
    ''' </summary>
    Private Sub cmdImagen3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImagen3.Click
        Dim imagen As Image = Nothing
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"

        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sRuta3 = OpenFileDialog1.FileName

            imagen = Image.FromFile(sRuta3)
            Dim fs As FileStream = New FileStream(sRuta3, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim img As System.Drawing.Image
            Dim altoPX As Single
            Dim dpiHorizontales As Single
            Dim coeficiente As Single
            img = System.Drawing.Image.FromStream(fs)
            dpiHorizontales = img.Width
            altoPX = img.Height
            coeficiente = nCoef3 * 100 / altoPX
            fs.Close()
            fs = Nothing
            imagen = Redimensionar(imagen, coeficiente, coeficiente)
            Dim lRuta As Long
            lRuta = objFunciones.Contador("Ima", "A")
            imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            picImage3.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            cmdImage3mas.Visible = True
            cmdImage3menos.Visible = True
            cmdImage3Eliminar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shrinks slot 3 from sRuta3; nCoef3 is also unbounded below.
    ''' </summary>
    Private Sub cmdImage3menos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage3menos.Click
        Dim imagen As Image = Nothing
        If sRuta3 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta3, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta3)
        nCoef3 = nCoef3 - 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef3 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage3.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Grows slot 3 from its imported file; an empty sRuta3 makes the click do nothing.
    ''' </summary>
    Private Sub cmdImage3mas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage3mas.Click
        Dim imagen As Image = Nothing
        If sRuta3 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta3, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta3)
        nCoef3 = nCoef3 + 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef3 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage3.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Slot 4 import follows the same steps as slot 1, using sRuta4, nCoef4 and picImage4.
    ''' </summary>
    Private Sub cmdImagen4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImagen4.Click
        Dim imagen As Image = Nothing
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"

        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sRuta4 = OpenFileDialog1.FileName

            imagen = Image.FromFile(sRuta4)
            Dim fs As FileStream = New FileStream(sRuta4, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim img As System.Drawing.Image
            Dim altoPX As Single
            Dim dpiHorizontales As Single
            Dim coeficiente As Single
            img = System.Drawing.Image.FromStream(fs)
            dpiHorizontales = img.Width
            altoPX = img.Height
            coeficiente = nCoef4 * 100 / altoPX
            fs.Close()
            fs = Nothing
            imagen = Redimensionar(imagen, coeficiente, coeficiente)
            Dim lRuta As Long
            lRuta = objFunciones.Contador("Ima", "A")
            imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            picImage4.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
            cmdImage4mas.Visible = True
            cmdImage4menos.Visible = True
            cmdImage4Eliminar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shrinks slot 4 from sRuta4. A slot filled from the database has no path, so the click does
    ''' nothing there.
    ''' </summary>
    Private Sub cmdImage4menos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage4menos.Click
        Dim imagen As Image = Nothing
        If sRuta4 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta4, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta4)
        nCoef4 = nCoef4 - 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef4 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage4.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Grows slot 4 by adding 5 to nCoef4, rescaling the original file through a new temp file.
    ''' </summary>
    Private Sub cmdImage4mas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage4mas.Click
        Dim imagen As Image = Nothing
        If sRuta4 = "" Then Exit Sub
        Dim fs As FileStream = New FileStream(sRuta4, FileMode.Open, FileAccess.Read, FileShare.Read)
        imagen = Image.FromFile(sRuta4)
        nCoef4 = nCoef4 + 5
        Dim img As System.Drawing.Image
        Dim altoPX As Single
        Dim dpiHorizontales As Single
        Dim coeficiente As Single
        img = System.Drawing.Image.FromStream(fs)
        dpiHorizontales = img.Width
        altoPX = img.Height
        coeficiente = nCoef4 * 100 / altoPX
        fs.Close()
        fs = Nothing
        imagen = Redimensionar(imagen, coeficiente, coeficiente)
        Dim lRuta As Long
        lRuta = objFunciones.Contador("Ima", "A")
        imagen.Save("C:\Temp\ImagenLinea" & lRuta & ".jpg")
        picImage4.Image = Image.FromFile("C:\Temp\ImagenLinea" & lRuta & ".jpg")
    End Sub
    ''' <summary>
    ''' Removing only clears the picture box and hides the slot's buttons; sRuta1 and nCoef1 are
    ''' kept. On close, GuardarImage writes nothing to imgFoto for the rewritten row.
    ''' </summary>
    Private Sub cmdImage1Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage1Eliminar.Click
        picImage1.Image = Nothing
        cmdImage1Eliminar.Visible = False
        cmdImage1mas.Visible = False
        cmdImage1menos.Visible = False
    End Sub
    ''' <summary>
    ''' Clears slot 2, leaving imgFoto2 unwritten in the row saved on close.
    ''' </summary>
    Private Sub cmdImage2Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage2Eliminar.Click
        picImage2.Image = Nothing
        cmdImage2Eliminar.Visible = False
        cmdImage2mas.Visible = False
        cmdImage2menos.Visible = False
    End Sub
    ''' <summary>
    ''' Clears slot 3, leaving imgFoto3 unwritten in the row saved on close.
    ''' </summary>
    Private Sub cmdImage3Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage3Eliminar.Click
        picImage3.Image = Nothing
        cmdImage3Eliminar.Visible = False
        cmdImage3mas.Visible = False
        cmdImage3menos.Visible = False
    End Sub
    ''' <summary>
    ''' Clears slot 4, leaving imgFoto4 unwritten in the row saved on close.
    ''' </summary>
    Private Sub cmdImage4Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage4Eliminar.Click
        picImage4.Image = Nothing
        cmdImage4Eliminar.Visible = False
        cmdImage4mas.Visible = False
        cmdImage4menos.Visible = False
    End Sub
End Class
