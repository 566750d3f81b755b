' Stand-in for DevExpress (area Office): XtraReports.UI.XtraReport.ExportToPdf, which writes the report's title and its
' data table (the same lines that preview and print show) to a PDF through iTextSharp.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Namespace DevExpress.XtraReports.UI
    Partial Public Class XtraReport
        Public Sub ExportToPdf(ByVal fichero As String)
            Dim dir = Path.GetDirectoryName(Path.GetFullPath(fichero))
            If dir <> "" Then Directory.CreateDirectory(dir)
            Using fs As New FileStream(fichero, FileMode.Create, FileAccess.Write)
                ExportToPdf(fs)
            End Using
        End Sub
        Public Sub ExportToPdf(ByVal destino As Stream)
            If lineas Is Nothing Then CreateDocument()
            ' This stub always writes A4 pages with 36-point margins, whereas DevExpress lays the
            ' PDF out with the report's own paper size and margins.
            Dim doc As New iTextSharp.text.Document(PageSize.A4, 36, 36, 36, 36)
            Dim escritor = PdfWriter.GetInstance(doc, destino)
            escritor.CloseStream = False
            doc.Open()
            doc.Add(New Paragraph(If(Layout.@Title, Name), FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 12)))
            If lineas.Count > 0 AndAlso lineas(0).Length > 0 Then
                Dim tabla As New PdfPTable(lineas(0).Length) With {.WidthPercentage = 100, .HeaderRows = 1, .SpacingBefore = 8}
                For n = 0 To lineas.Count - 1
                    Dim f = FontFactory.GetFont(If(n = 0, FontFactory.HELVETICA_BOLD, FontFactory.HELVETICA), 8)
                    For Each texto In lineas(n)
                        tabla.AddCell(New PdfPCell(New Phrase(texto, f)))
                    Next
                Next
                doc.Add(tabla)
            End If
            doc.Close()
        End Sub
    End Class
End Namespace
