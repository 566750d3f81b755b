' Stand-in for DevExpress (area Office): DevExpress.XtraReports.UI and XtraPrinting.Preview. A report keeps its layout as XML
' (<XtraReport Name Title><Columna Campo Titulo/>...</XtraReport>) and its DataSource, and shows them as a plain table;
' as no printer is here, Print writes that table to a PDF file.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Namespace DevExpress.XtraReports.UI
    Partial Public Class XtraReport
        Inherits Component
        Private xLayout As XElement
        Public Property Name As String = ""
        Public Property DisplayName As String = ""
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Private lineas As List(Of String())

        Public ReadOnly Property Layout As XElement
            Get
                If xLayout Is Nothing Then xLayout = New XElement("XtraReport")
                xLayout.SetAttributeValue("Name", Name)
                Return xLayout
            End Get
        End Property
        Public Sub LoadLayoutFromXml(ByVal s As Stream)
            xLayout = XElement.Load(s)
            Name = If(xLayout.@Name, Name)
        End Sub
        Public Sub LoadLayoutFromXml(ByVal fichero As String)
            Using s = File.OpenRead(fichero)
                LoadLayoutFromXml(s)
            End Using
        End Sub
        Public Sub SaveLayoutToXml(ByVal s As Stream)
            Layout.Save(s)
        End Sub
        Public Sub SaveLayoutToXml(ByVal fichero As String)
            Layout.Save(fichero)
        End Sub

        ' Tabla de datos del informe: títulos y filas
        Public Sub CreateDocument()
            lineas = New List(Of String())
            Dim lista = TryCast(ListBindingHelper.GetList(DataSource, DataMember), IList)
            If lista Is Nothing Then Return
            Dim props = ListBindingHelper.GetListItemProperties(lista)
            Dim cols = Layout.Elements("Columna").Select(Function(c) New String() {c.@Campo, If(c.@Titulo, c.@Campo)}).ToList()
            If cols.Count = 0 Then cols = props.Cast(Of PropertyDescriptor).Select(Function(p) New String() {p.Name, p.Name}).ToList()
            lineas.Add(cols.Select(Function(c) c(1)).ToArray())
            For Each fila In lista
                lineas.Add(cols.Select(Function(c)
                                           Dim pd = props.Find(c(0), True)
                                           Return If(pd Is Nothing, "", Convert.ToString(pd.GetValue(fila)))
                                       End Function).ToArray())
            Next
        End Sub
        Friend Function CrearPrintDocument() As PrintDocument
            If lineas Is Nothing Then CreateDocument()
            Dim doc As New PrintDocument With {.DocumentName = Name}
            Dim n = 0
            AddHandler doc.BeginPrint, Sub() n = 0
            AddHandler doc.PrintPage, Sub(sender, e)
                                          Dim f As New Font("Segoe UI", 8), y As Single = e.MarginBounds.Top
                                          Dim titulo = If(Layout.@Title, Name)
                                          e.Graphics.DrawString(titulo, New Font(f, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, y)
                                          y += f.Height * 2
                                          Dim ancho = If(lineas.Count = 0, 1, e.MarginBounds.Width / Math.Max(1, lineas(0).Length))
                                          Do While n < lineas.Count AndAlso y + f.Height < e.MarginBounds.Bottom
                                              For i = 0 To lineas(n).Length - 1
                                                  e.Graphics.DrawString(lineas(n)(i), If(n = 0, New Font(f, FontStyle.Bold), f), Brushes.Black, New RectangleF(e.MarginBounds.Left + i * ancho, y, ancho, f.Height))
                                              Next
                                              y += f.Height + 2
                                              n += 1
                                          Loop
                                          e.HasMorePages = n < lineas.Count
                                      End Sub
            Return doc
        End Function
    End Class

    Public Class ReportPrintTool
        Private ReadOnly rpt As XtraReport
        Public Sub New(ByVal informe As XtraReport)
            rpt = informe
        End Sub
        Public Sub ShowPreviewDialog()
            rpt.CreateDocument()
            ' Mono's preview draws only through an installed printer; with none, the window opens without its pages.
            Using dlg As New PrintPreviewDialog With {.Document = If(PrinterSettings.InstalledPrinters.Count > 0, rpt.CrearPrintDocument(), Nothing), .Text = rpt.Name}
                dlg.ShowDialog()
            End Using
        End Sub
        Public Sub ShowPreview()
            ' ShowPreview here opens the same modal dialog and returns only once it closes,
            ' whereas DevExpress's ReportPrintTool.ShowPreview shows the preview form without
            ' waiting for it.
            ShowPreviewDialog()
        End Sub
        ' Aquí no hay impresora: la impresión se escribe en un PDF de la carpeta Impresiones de los temporales
        Public Sub Print()
            rpt.CreateDocument()
            rpt.ExportToPdf(Path.Combine(Path.GetTempPath(), "Impresiones", If(rpt.Name = "", "Informe", rpt.Name) & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".pdf"))
        End Sub
    End Class

    ' Diseñador: edita el XML del diseño del informe
    Public Class ReportDesignTool
        Private ReadOnly rpt As XtraReport
        Public Sub New(ByVal informe As XtraReport)
            rpt = informe
        End Sub
        Public Sub ShowDesignerDialog()
            Using frm As New Form With {.Text = "Diseño de " & rpt.Name, .Size = New Size(700, 500), .StartPosition = FormStartPosition.CenterScreen}
                Dim txt As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .Font = New Font(FontFamily.GenericMonospace, 9), .Text = rpt.Layout.ToString()}
                Dim btn As New Button With {.Text = "Aceptar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                frm.Controls.Add(txt) : frm.Controls.Add(btn)
                frm.AcceptButton = Nothing
                If frm.ShowDialog() = DialogResult.OK Then
                    Using ms As New MemoryStream(Text.Encoding.UTF8.GetBytes(txt.Text))
                        ' If the edited text is not well-formed XML, XElement.Load throws out of
                        ' this method before xLayout is replaced, so the report keeps its previous
                        ' layout.
                        rpt.LoadLayoutFromXml(ms)
                    End Using
                End If
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Preview
    Partial Public Class DocumentViewer
        Inherits Global.DevExpress.Utils.ControlTransparente
        Private ReadOnly vista As New PrintPreviewControl With {.Dock = DockStyle.Fill}
        Private oOrigen As Object
        Public Sub New()
            Controls.Add(vista)
        End Sub
        Public Property DocumentSource As Object
            Get
                Return oOrigen
            End Get
            Set(value As Object)
                oOrigen = value
                ' Only an XtraReport gets drawn here; any other source that DevExpress's
                ' DocumentViewer also accepts, such as a PrintingSystem or a link, is stored but
                ' leaves the view unchanged.
                If TypeOf value Is XtraReports.UI.XtraReport Then vista.Document = CType(value, XtraReports.UI.XtraReport).CrearPrintDocument()
            End Set
        End Property
    End Class
End Namespace
