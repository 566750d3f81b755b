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

        'Add the will get a bookmark
        AddBookmark(oPdfDoc, sInFilePath)

        'Create content access object
        pdfContentByte = oPdfWriter.DirectContent

        'Create the pdf reader and read the input file
        Dim numPageIndex As Integer
        Dim pdfReader As New iTextSharp.text.pdf.PdfReader(sInFilePath)

        'Determine how many pages are in the source document
        numReaderPageCount = pdfReader.NumberOfPages

        Do While numPageIndex < numReaderPageCount
            ' The index is raised before use because PdfReader page numbers start at 1.
            numPageIndex = numPageIndex + 1

            'Find the rotation of the page
            intRotation = pdfReader.GetPageRotation(numPageIndex)


            'Import and retrieve the page from the source document
            pdfImportedPage = oPdfWriter.GetImportedPage(pdfReader, numPageIndex)

            'Determine orientation of the page
            If pdfImportedPage.Width <= pdfImportedPage.Height Then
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

            scalePercentageWidth = oPdfDoc.PageSize.Width / pdfReader.GetPageSize(numPageIndex).Width
            scalePercentageHeight = oPdfDoc.PageSize.Height / pdfReader.GetPageSize(numPageIndex).Height
            ' The smaller ratio keeps the aspect and fits both sides. For example, a 595 by 842
            ' point page placed on a 612 by 792 Letter page scales by about 0.94, leaving about 26
            ' points on each side and none above or below.
            scalePercentage = Math.Min(scalePercentageWidth, scalePercentageHeight)
            adjustWidth = (oPdfDoc.PageSize.Width - pdfImportedPage.Width * scalePercentage) / 2
            adjustHeight = (oPdfDoc.PageSize.Height - pdfImportedPage.Height * scalePercentage) / 2

            pdfContentByte.AddTemplate(pdfImportedPage, scalePercentage, 0, 0, scalePercentage, adjustWidth, adjustHeight)
        Loop


    End Sub
End Module
