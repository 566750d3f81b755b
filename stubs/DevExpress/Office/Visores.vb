' Stand-in for DevExpress (area Office): XtraMap.MapControl (keeps its centre and shows it), XtraPdfViewer.PdfViewer
' (shows the file's name and page count, read with iTextSharp) and XtraDiagram.DiagramControl (an empty canvas).
Imports System.ComponentModel

Namespace DevExpress.XtraMap
    Public Class GeoPoint
        Public Property Latitude As Double
        Public Property Longitude As Double
        Public Sub New()
        End Sub
        Public Sub New(ByVal lat As Double, ByVal lon As Double)
            Latitude = lat : Longitude = lon
        End Sub
        Public Overrides Function ToString() As String
            Return Latitude.ToString("0.######", Globalization.CultureInfo.InvariantCulture) & ", " & Longitude.ToString("0.######", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
    Partial Public Class MapControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private oCentro As New GeoPoint
        Public Property ZoomLevel As Double = 1
        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.AliceBlue
        End Sub
        Public Property CenterPoint As GeoPoint
            Get
                Return oCentro
            End Get
            Set(value As GeoPoint)
                oCentro = value : Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' Draws only a cross and the centre's coordinates, never reading ZoomLevel; the DevExpress
        ''' MapControl draws map tiles.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim c As New Point(Width \ 2, Height \ 2)
            e.Graphics.DrawLine(Pens.Gray, c.X - 10, c.Y, c.X + 10, c.Y) : e.Graphics.DrawLine(Pens.Gray, c.X, c.Y - 10, c.X, c.Y + 10)
            TextRenderer.DrawText(e.Graphics, oCentro.ToString(), Font, New Point(c.X + 12, c.Y + 4), ForeColor)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPdfViewer
    Partial Public Class PdfViewer
        Inherits Global.DevExpress.Utils.ControlTransparente
        Private ReadOnly etiqueta As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Public ReadOnly Property DocumentFilePath As String = ""
        Public ReadOnly Property PageCount As Integer
        Public Sub New()
            Controls.Add(etiqueta)
        End Sub
        ''' <summary>
        ''' Reads only the page count, via iTextSharp, and shows it with the file name; the
        ''' DevExpress PdfViewer renders the pages.
        ''' </summary>
        Public Sub LoadDocument(ByVal fichero As String)
            Dim lector As New iTextSharp.text.pdf.PdfReader(fichero)
            _PageCount = lector.NumberOfPages
            lector.Close()
            _DocumentFilePath = fichero
            etiqueta.Text = IO.Path.GetFileName(fichero) & vbNewLine & PageCount & " página(s)"
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraDiagram
    Partial Public Class DiagramControl
        Inherits Global.DevExpress.Utils.ControlTransparente
    End Class
End Namespace
