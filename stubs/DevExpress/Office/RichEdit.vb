' Stand-in for DevExpress (area Office): DevExpress.XtraRichEdit. RichEditControl is a RichTextBox that keeps its text
' as Text, RtfText and HtmlText, loads and saves plain text, RTF and (as text) HTML (also with Ctrl+S and Ctrl+O); Document inserts text and RTF.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraRichEdit
    Public Enum DocumentFormat
        Undefined
        PlainText
        Rtf
        Html
        OpenXml
        Doc
        Mht
        OpenDocument
    End Enum

    Partial Public Class RichEditControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Private ReadOnly caja As New RichTextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.None}
        Private sFichero As String = "", eFormato As DocumentFormat = DocumentFormat.Rtf
        Public ReadOnly Property Document As API.Native.Document
        Public Sub New()
            Controls.Add(caja)
            Document = New API.Native.Document(caja)
            AddHandler caja.TextChanged, Sub() Modified = True
            AddHandler caja.KeyDown, AddressOf Caja_KeyDown
            Size = New Size(400, 300)
        End Sub
        Public Property Modified As Boolean
        Public Overrides Property Text As String
            Get
                Return caja.Text
            End Get
            Set(value As String)
                caja.Text = value
            End Set
        End Property
        Public Property RtfText As String
            Get
                Return caja.Rtf
            End Get
            Set(value As String)
                caja.Rtf = value
            End Set
        End Property
        ' HTML sencillo: un párrafo por línea; al leerlo se quitan las etiquetas
        Public Property HtmlText As String
            Get
                Return "<html><body>" & String.Concat(caja.Lines.Select(Function(l) "<p>" & Net.WebUtility.HtmlEncode(l) & "</p>")) & "</body></html>"
            End Get
            Set(value As String)
                caja.Text = TextoDeHtml(value)
            End Set
        End Property
        Friend Shared Function TextoDeHtml(ByVal html As String) As String
            Dim s = Regex.Replace(If(html, ""), "<(script|style)[^>]*>.*?</\1>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<br\s*/?>|</p>|</div>|</tr>|</h\d>", vbNewLine, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            Return Net.WebUtility.HtmlDecode(Regex.Replace(s, "[ \t]*\r?\n[ \t]*(\r?\n)+", vbNewLine & vbNewLine)).Trim()
        End Function
        Private Shared Function FormatoDe(ByVal fichero As String) As DocumentFormat
            Select Case Path.GetExtension(fichero).ToLowerInvariant()
                Case ".rtf" : Return DocumentFormat.Rtf
                Case ".htm", ".html" : Return DocumentFormat.Html
                Case ".txt" : Return DocumentFormat.PlainText
                Case Else : Return DocumentFormat.Undefined
            End Select
        End Function
        Public Sub LoadDocument(ByVal fichero As String)
            LoadDocument(fichero, FormatoDe(fichero))
        End Sub
        Public Sub LoadDocument(ByVal fichero As String, ByVal formato As DocumentFormat)
            Dim contenido = File.ReadAllText(fichero)
            If formato = DocumentFormat.Undefined Then formato = If(contenido.StartsWith("{\rtf"), DocumentFormat.Rtf, DocumentFormat.PlainText)
            Select Case formato
                Case DocumentFormat.Rtf : caja.Rtf = contenido
                Case DocumentFormat.Html : HtmlText = contenido
                ' Any other format, including OpenXml, Doc, Mht and OpenDocument, puts the file's
                ' raw text into the box as plain text, whereas DevExpress's RichEditControl parses
                ' each of those formats.
                Case Else : caja.Text = contenido
            End Select
            sFichero = fichero : eFormato = formato : Modified = False
        End Sub
        Public Sub SaveDocument(ByVal fichero As String, ByVal formato As DocumentFormat)
            Select Case formato
                Case DocumentFormat.Html : File.WriteAllText(fichero, HtmlText)
                Case DocumentFormat.PlainText : File.WriteAllText(fichero, caja.Text)
                ' OpenXml, Doc, Mht, OpenDocument and Undefined all write the box's RTF text here,
                ' whatever the file name, whereas the DevExpress control writes each format in its
                ' own structure.
                Case Else : File.WriteAllText(fichero, caja.Rtf)
            End Select
            sFichero = fichero : eFormato = formato : Modified = False
        End Sub
        Public Sub SaveDocument(ByVal fichero As String)
            Dim f = FormatoDe(fichero)
            SaveDocument(fichero, If(f = DocumentFormat.Undefined, DocumentFormat.Rtf, f))
        End Sub
        Public Sub SaveDocument()
            If sFichero = "" Then
                SaveDocumentAs()
            Else
                SaveDocument(sFichero, If(eFormato = DocumentFormat.Undefined, DocumentFormat.Rtf, eFormato))
            End If
        End Sub
        ' Ctrl+S guarda (pide el archivo si el documento no tiene) y Ctrl+O abre uno, como el control real
        Private Sub Caja_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.Control AndAlso e.KeyCode = Keys.S Then
                e.SuppressKeyPress = True : SaveDocument()
            ElseIf e.Control AndAlso e.KeyCode = Keys.O Then
                e.SuppressKeyPress = True
                Using dlg As New OpenFileDialog With {.Filter = "Documentos (*.rtf;*.html;*.htm;*.txt)|*.rtf;*.html;*.htm;*.txt|Todos (*.*)|*.*"}
                    If dlg.ShowDialog() = DialogResult.OK Then LoadDocument(dlg.FileName)
                End Using
            End If
        End Sub
        Public Sub SaveDocumentAs()
            Using dlg As New SaveFileDialog With {.Filter = "Texto enriquecido (*.rtf)|*.rtf|HTML (*.html)|*.html|Texto (*.txt)|*.txt"}
                If dlg.ShowDialog() = DialogResult.OK Then SaveDocument(dlg.FileName)
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.API.Native
    Public Class DocumentPosition
        Private ReadOnly n As Integer
        Public Sub New(ByVal pos As Integer)
            n = pos
        End Sub
        Public Function ToInt() As Integer
            Return n
        End Function
    End Class
    Public Class DocumentRange
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
        Public Sub New(ByVal ini As Integer, ByVal fin As Integer)
            Start = New DocumentPosition(ini) : [End] = New DocumentPosition(fin) : Length = fin - ini
        End Sub
    End Class
    Public Interface SubDocument
        ReadOnly Property Range As DocumentRange
        Function InsertRtfText(ByVal pos As DocumentPosition, ByVal rtf As String) As DocumentRange
    End Interface
    ' Documento del control: trabaja sobre su RichTextBox
    Public Class Document
        Implements SubDocument
        Private ReadOnly caja As RichTextBox
        Friend Sub New(ByVal c As RichTextBox)
            caja = c
        End Sub
        Public ReadOnly Property Range As DocumentRange Implements SubDocument.Range
            Get
                Return New DocumentRange(0, caja.TextLength)
            End Get
        End Property
        Public Function InsertRtfText(ByVal pos As DocumentPosition, ByVal rtf As String) As DocumentRange Implements SubDocument.InsertRtfText
            Dim largo = caja.TextLength
            caja.Select(pos.ToInt(), 0)
            caja.SelectedRtf = rtf
            Return New DocumentRange(pos.ToInt(), pos.ToInt() + caja.TextLength - largo)
        End Function
    End Class
End Namespace
