' Stand-in for DevExpress (area Office): XtraPrinting.BarCode symbologies (QRCodeGenerator keeps its settings for the
' BarCodeControl that shows the code) and ChartControl.ExportToPdf (the chart as drawn, as an image in a PDF page) and ExportToXlsx (its series' points
' as a table: one row per argument, one column per series).
Imports System.IO

Namespace DevExpress.XtraPrinting.BarCode
    Public Enum QRCodeCompactionMode
        AlphaNumeric
        [Byte]
        Numeric
    End Enum
    Public Enum QRCodeVersion
        AutoVersion
        Version1
        ''' <summary>
        ''' The stub lists only AutoVersion, Version1 and Version2, while the DevExpress
        ''' QRCodeVersion goes on up to Version40.
        ''' </summary>
        Version2
    End Enum
    Public MustInherit Class BarCodeGeneratorBase
    End Class
    Public Class QRCodeGenerator
        Inherits BarCodeGeneratorBase
        Public Property CompactionMode As QRCodeCompactionMode
        Public Property Version As QRCodeVersion
    End Class
End Namespace

Namespace DevExpress.XtraCharts
    Partial Public Class ChartControl
        Public Sub ExportToPdf(ByVal fichero As String)
            Dim dir = Path.GetDirectoryName(Path.GetFullPath(fichero))
            If dir <> "" Then Directory.CreateDirectory(dir)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    OnPaint(New PaintEventArgs(g, New Rectangle(Point.Empty, bmp.Size)))
                End Using
                Using ms As New MemoryStream, fs As New FileStream(fichero, FileMode.Create, FileAccess.Write)
                    bmp.Save(ms, Imaging.ImageFormat.Png)
                    Dim doc As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate(), 36, 36, 36, 36)
                    iTextSharp.text.pdf.PdfWriter.GetInstance(doc, fs)
                    doc.Open()
                    Dim img = iTextSharp.text.Image.GetInstance(ms.ToArray())
                    img.ScaleToFit(doc.PageSize.Width - 72, doc.PageSize.Height - 72)
                    doc.Add(img)
                    doc.Close()
                End Using
            End Using
        End Sub
        Public Sub ExportToXlsx(ByVal fichero As String)
            Dim libro As New Spreadsheet.Workbook, hoja = libro.Worksheets(0)
            Dim args = Series.SelectMany(Function(s) s.Points.Select(Function(p) p.Argument)).Distinct().ToList()
            For i = 0 To args.Count - 1
                hoja.Cells(i + 1, 0).Value = args(i)
            Next
            For n = 0 To Series.Count - 1
                hoja.Cells(0, n + 1).Value = If(Series(n).LegendText <> "", Series(n).LegendText, Series(n).Name)
                For Each p In Series(n).Points
                    hoja.Cells(args.IndexOf(p.Argument) + 1, n + 1).Value = p.Value
                Next
            Next
            libro.SaveDocument(fichero)
        End Sub
    End Class
End Namespace
