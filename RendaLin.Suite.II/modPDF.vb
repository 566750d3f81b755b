Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Module modPDF

    Public Sub AddBookmark(ByRef oPdfDoc As Document, sFromFilePath As String)
        Dim oPdfChapter As New Chapter("", 0)

        ' NumberDepth 0 keeps a number out of the bookmark, whose title is the file name without
        ' its folder.
        oPdfChapter.NumberDepth = 0
        oPdfChapter.BookmarkTitle = New FileInfo(sFromFilePath).Name

        oPdfDoc.Add(oPdfChapter)
    End Sub

    Public Sub AddPdf(sInFilePath As String, ByRef oPdfDoc As Document, ByRef oPdfWriter As iTextSharp.text.pdf.PdfWriter)
        Dim numReaderPageCount As Integer
        Dim intRotation As Integer

        Dim pdfContentByte As PdfContentByte
        Dim pdfImportedPage As PdfImportedPage

        ' The reader checks that the file exists before it opens it; its "\" become the system's separator, as in
        ' the news sheet's check, so that the check finds the files left in C:\Temp.
        sInFilePath = Replace(sInFilePath, "\", IO.Path.DirectorySeparatorChar)

        'Add the will get a bookmark
        AddBookmark(oPdfDoc, sInFilePath)

        'Create content access object
        pdfContentByte = oPdfWriter.DirectContent

        'Create the pdf reader and read the input file
        Dim numPageIndex As Integer
        Dim pdfReader As New iTextSharp.text.pdf.PdfReader(sInFilePath)
        Try
            'Determine how many pages are in the source document
            numReaderPageCount = pdfReader.NumberOfPages

            Do While numPageIndex < numReaderPageCount
                ' The index is raised before use because PdfReader page numbers start at 1.
                numPageIndex = numPageIndex + 1

                'Find the rotation of the page
                intRotation = pdfReader.GetPageRotation(numPageIndex)


                'Import and retrieve the page from the source document
                pdfImportedPage = oPdfWriter.GetImportedPage(pdfReader, numPageIndex)

                'Size of the page as it is displayed, after its rotation
                Dim pageWidth As Single = pdfImportedPage.Width
                Dim pageHeight As Single = pdfImportedPage.Height
                If intRotation = 90 OrElse intRotation = 270 Then
                    pageWidth = pdfImportedPage.Height
                    pageHeight = pdfImportedPage.Width
                End If

                'Determine orientation of the page
                If pageWidth <= pageHeight Then
                    'portrait
                    oPdfDoc.SetPageSize(iTextSharp.text.PageSize.LETTER)
                Else
                    'landscape. Note: Must not set the rotation but rotate the page instead
                    oPdfDoc.SetPageSize(iTextSharp.text.PageSize.LETTER.Rotate)
                End If

                'Start a new page in the output document
                oPdfDoc.NewPage()

                'Get the scaling percentage needed for the source file to auto-fit the output page.
                Dim scalePercentage As Single
                Dim scalePercentageWidth As Single
                Dim scalePercentageHeight As Single
                Dim adjustWidth As Single
                Dim adjustHeight As Single

                scalePercentageWidth = oPdfDoc.PageSize.Width / pageWidth
                scalePercentageHeight = oPdfDoc.PageSize.Height / pageHeight
                ' The smaller ratio keeps the aspect and fits both sides. For example, a 595 by 842
                ' point page placed on a 612 by 792 Letter page scales by about 0.94, leaving about 26
                ' points on each side and none above or below.
                scalePercentage = Math.Min(scalePercentageWidth, scalePercentageHeight)
                adjustWidth = (oPdfDoc.PageSize.Width - pageWidth * scalePercentage) / 2
                adjustHeight = (oPdfDoc.PageSize.Height - pageHeight * scalePercentage) / 2

                Select Case intRotation
                    Case 90
                        pdfContentByte.AddTemplate(pdfImportedPage, 0, -scalePercentage, scalePercentage, 0, adjustWidth, adjustHeight + pdfImportedPage.Width * scalePercentage)
                    Case 180
                        pdfContentByte.AddTemplate(pdfImportedPage, -scalePercentage, 0, 0, -scalePercentage, adjustWidth + pdfImportedPage.Width * scalePercentage, adjustHeight + pdfImportedPage.Height * scalePercentage)
                    Case 270
                        pdfContentByte.AddTemplate(pdfImportedPage, 0, scalePercentage, -scalePercentage, 0, adjustWidth + pdfImportedPage.Height * scalePercentage, adjustHeight)
                    Case Else
                        pdfContentByte.AddTemplate(pdfImportedPage, scalePercentage, 0, 0, scalePercentage, adjustWidth, adjustHeight)
                End Select
            Loop

            oPdfWriter.FreeReader(pdfReader)
        Finally
            pdfReader.Close()
        End Try

    End Sub
End Module
