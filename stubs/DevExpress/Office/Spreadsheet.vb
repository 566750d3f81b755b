' Stand-in for DevExpress (area Office): DevExpress.Spreadsheet (workbook, worksheets, cells, ranges, formats) and
' XtraSpreadsheet.SpreadsheetControl, shown in a DataGridView. Documents are read and written as plain .xlsx (values only; also with Ctrl+S and Ctrl+O); cells keep fill colours and comments (shown as tool tips).
Imports System.IO
Imports System.IO.Compression

Namespace DevExpress.Spreadsheet
    Public Enum SpreadsheetHorizontalAlignment
        General
        Left
        Center
        Right
        Fill
        Justify
        CenterContinuous
        Distributed
    End Enum

    ' Valor de una celda: texto, número, fecha o lógico
    Public Class CellValue
        Private ReadOnly oValor As Object
        Public Shared ReadOnly Empty As New CellValue(Nothing)
        Private Sub New(ByVal v As Object)
            oValor = If(IsDBNull(v), Nothing, v)
        End Sub
        Public Shared Function FromObject(ByVal v As Object) As CellValue
            If TypeOf v Is CellValue Then Return CType(v, CellValue)
            If v Is Nothing OrElse IsDBNull(v) Then Return Empty
            If TypeOf v Is String OrElse TypeOf v Is Boolean OrElse TypeOf v Is Date Then Return New CellValue(v)
            If TypeOf v Is IConvertible AndAlso Information.IsNumeric(v) Then Return New CellValue(Convert.ToDouble(v))
            Return New CellValue(Convert.ToString(v))
        End Function
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return oValor Is Nothing
            End Get
        End Property
        Public ReadOnly Property IsText As Boolean
            Get
                Return TypeOf oValor Is String
            End Get
        End Property
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf oValor Is Double
            End Get
        End Property
        Public ReadOnly Property IsBoolean As Boolean
            Get
                Return TypeOf oValor Is Boolean
            End Get
        End Property
        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return TypeOf oValor Is Date
            End Get
        End Property
        Public ReadOnly Property TextValue As String
            Get
                Return If(IsText, CStr(oValor), Nothing)
            End Get
        End Property
        Public ReadOnly Property NumericValue As Double
            Get
                Return If(IsNumeric, CDbl(oValor), If(IsDateTime, CDate(oValor).ToOADate(), 0))
            End Get
        End Property
        Public ReadOnly Property BooleanValue As Boolean
            Get
                Return IsBoolean AndAlso CBool(oValor)
            End Get
        End Property
        Public ReadOnly Property DateTimeValue As Date
            Get
                Return If(IsDateTime, CDate(oValor), If(IsNumeric, Date.FromOADate(CDbl(oValor)), Date.MinValue))
            End Get
        End Property
        Friend ReadOnly Property Dato As Object
            Get
                Return oValor
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Convert.ToString(oValor)
        End Function
        Public Shared Widening Operator CType(ByVal v As String) As CellValue
            Return FromObject(v)
        End Operator
        Public Shared Widening Operator CType(ByVal v As Double) As CellValue
            Return FromObject(v)
        End Operator
        Public Shared Widening Operator CType(ByVal v As Boolean) As CellValue
            Return FromObject(v)
        End Operator
        Public Shared Widening Operator CType(ByVal v As Date) As CellValue
            Return FromObject(v)
        End Operator
        Public Shared Narrowing Operator CType(ByVal v As CellValue) As String
            Return v?.ToString()
        End Operator
        Public Shared Narrowing Operator CType(ByVal v As CellValue) As Double
            Return If(v Is Nothing, 0, v.NumericValue)
        End Operator
    End Class

    Public Class SpreadsheetFont
        Public Property Name As String = "Calibri"
        Public Property Size As Double = 11
        Public Property Color As Color = Color.Black
        Public Property Bold As Boolean
        Public Property Italic As Boolean
    End Class
    Public Class Fill
        Public Property BackgroundColor As Color = Color.White
    End Class
    Public Class Alignment
        Public Property Horizontal As SpreadsheetHorizontalAlignment
    End Class

    ' Rango rectangular de una hoja; Name lo da de alta como rango con nombre
    Public Class CellRange
        Friend ReadOnly hoja As Worksheet
        Private sNombre As String = "", sFormato As String
        Private oFont As SpreadsheetFont, oFill As Fill, oAlineacion As Alignment
        Public ReadOnly Property TopRowIndex As Integer
        Public ReadOnly Property LeftColumnIndex As Integer
        Public ReadOnly Property BottomRowIndex As Integer
        Public ReadOnly Property RightColumnIndex As Integer
        Friend Sub New(ByVal h As Worksheet, ByVal fila1 As Integer, ByVal col1 As Integer, ByVal fila2 As Integer, ByVal col2 As Integer)
            hoja = h : TopRowIndex = fila1 : LeftColumnIndex = col1 : BottomRowIndex = fila2 : RightColumnIndex = col2
        End Sub
        Public ReadOnly Property RowCount As Integer
            Get
                Return BottomRowIndex - TopRowIndex + 1
            End Get
        End Property
        Public ReadOnly Property ColumnCount As Integer
            Get
                Return RightColumnIndex - LeftColumnIndex + 1
            End Get
        End Property
        Public Property Name As String
            Get
                Return sNombre
            End Get
            Set(value As String)
                sNombre = value
                If hoja IsNot Nothing Then hoja.Nombres(value) = Me
            End Set
        End Property
        Public Property NumberFormat As String
            Get
                Return sFormato
            End Get
            Set(value As String)
                sFormato = value
                hoja?.AvisarCambio()
            End Set
        End Property
        Public ReadOnly Property Font As SpreadsheetFont
            Get
                If oFont Is Nothing Then oFont = New SpreadsheetFont
                Return oFont
            End Get
        End Property
        Public ReadOnly Property Fill As Fill
            Get
                If oFill Is Nothing Then oFill = New Fill
                Return oFill
            End Get
        End Property
        Public ReadOnly Property Alignment As Alignment
            Get
                If oAlineacion Is Nothing Then oAlineacion = New Alignment
                Return oAlineacion
            End Get
        End Property
        Friend ReadOnly Property TieneFormato As Boolean
            Get
                Return oFont IsNot Nothing OrElse oFill IsNot Nothing OrElse oAlineacion IsNot Nothing OrElse sFormato IsNot Nothing
            End Get
        End Property
        Public Function IsIntersecting(ByVal r As CellRange) As Boolean
            Return r IsNot Nothing AndAlso r.hoja Is hoja AndAlso r.TopRowIndex <= BottomRowIndex AndAlso r.BottomRowIndex >= TopRowIndex AndAlso r.LeftColumnIndex <= RightColumnIndex AndAlso r.RightColumnIndex >= LeftColumnIndex
        End Function
        Public Property FillColor As Color
            Get
                Return Fill.BackgroundColor
            End Get
            Set(value As Color)
                Fill.BackgroundColor = value
                hoja?.AvisarCambio()
            End Set
        End Property
        Public Sub ClearComments()
            For Each c In hoja.Comments.Where(Function(x) IsIntersecting(x.Range)).ToList()
                hoja.Comments.Remove(c)
            Next
        End Sub
    End Class
    Public Class Comment
        Public ReadOnly Property Range As CellRange
        Public Property Author As String
        Public Property Text As String
        Friend Sub New(ByVal r As CellRange, ByVal sAutor As String, ByVal sTexto As String)
            Range = r : Author = sAutor : Text = sTexto
        End Sub
    End Class
    Public Class CommentCollection
        Inherits Utils.DXCollection(Of Comment)
        Public Overloads Function Add(ByVal r As CellRange, ByVal sAutor As String, ByVal sTexto As String) As Comment
            Dim c As New Comment(r, sAutor, sTexto)
            Add(c)
            Return c
        End Function
    End Class
    Public Class Column
        Inherits CellRange
        Friend Sub New(ByVal h As Worksheet, ByVal col As Integer)
            MyBase.New(h, 0, col, 1048575, col)
        End Sub
    End Class
    Public Class ColumnCollection
        Private ReadOnly hoja As Worksheet
        Private ReadOnly dic As New Dictionary(Of Integer, Column)
        Friend Sub New(ByVal h As Worksheet)
            hoja = h
        End Sub
        Default Public ReadOnly Property Item(ByVal col As Integer) As Column
            Get
                If Not dic.ContainsKey(col) Then dic(col) = New Column(hoja, col)
                Return dic(col)
            End Get
        End Property
        Friend Function Buscar(ByVal col As Integer) As Column
            Return If(dic.ContainsKey(col), dic(col), Nothing)
        End Function
    End Class

    Partial Public Class Cell
        Inherits CellRange
        Private oValor As CellValue = CellValue.Empty
        Friend Sub New(ByVal h As Worksheet, ByVal fila As Integer, ByVal col As Integer)
            MyBase.New(h, fila, col, fila, col)
        End Sub
        Public ReadOnly Property RowIndex As Integer
            Get
                Return TopRowIndex
            End Get
        End Property
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return LeftColumnIndex
            End Get
        End Property
        Public Property Value As CellValue
            Get
                Return oValor
            End Get
            Set(value As CellValue)
                oValor = If(value, CellValue.Empty)
                hoja.AvisarCambio()
            End Set
        End Property
        ' Texto mostrado: con el formato de la celda o el de su columna
        Public ReadOnly Property DisplayText As String
            Get
                Dim fmt = If(NumberFormat, hoja.Columns.Buscar(ColumnIndex)?.NumberFormat)
                ' The number format goes straight to .NET ToString, so codes are read by .NET's
                ' rules rather than by the Excel-style number formatting the real control uses.
                ' Codes that the two read differently give other text than in the real control.
                If fmt IsNot Nothing AndAlso fmt <> "@" AndAlso fmt <> "General" AndAlso (oValor.IsNumeric OrElse oValor.IsDateTime) Then
                    Return If(oValor.IsNumeric, oValor.NumericValue.ToString(fmt), oValor.DateTimeValue.ToString(fmt))
                End If
                Return oValor.ToString()
            End Get
        End Property
        Public Property ColumnWidth As Double
            Get
                Return hoja.AnchoColumna(ColumnIndex)
            End Get
            Set(value As Double)
                hoja.AnchoColumna(ColumnIndex) = value
            End Set
        End Property
        Friend ReadOnly Property Formato As CellRange
            Get
                Return If(TieneFormato, Me, hoja.Columns.Buscar(ColumnIndex))
            End Get
        End Property
    End Class

    Public Class CellCollection
        Private ReadOnly hoja As Worksheet
        Friend Sub New(ByVal h As Worksheet)
            hoja = h
        End Sub
        Default Public ReadOnly Property Item(ByVal fila As Integer, ByVal col As Integer) As Cell
            Get
                Return hoja.Celda(fila, col)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal indice As Integer) As Cell
            Get
                Return hoja.Celda(indice \ 16384, indice Mod 16384)
            End Get
        End Property
    End Class

    Partial Public Class Worksheet
        Private ReadOnly dicCeldas As New Dictionary(Of Long, Cell)
        Friend ReadOnly Anchos As New Dictionary(Of Integer, Double)
        Friend ReadOnly Nombres As New Dictionary(Of String, CellRange)(StringComparer.OrdinalIgnoreCase)
        Friend Event CeldaCambiada()
        Public Property Name As String = "Hoja1"
        Public ReadOnly Property Comments As New CommentCollection
        Public ReadOnly Property Cells As CellCollection
        Public ReadOnly Property Columns As ColumnCollection
        Public Sub New()
            Cells = New CellCollection(Me) : Columns = New ColumnCollection(Me)
        End Sub
        Default Public ReadOnly Property Item(ByVal nombre As String) As CellRange
            Get
                Return If(Nombres.ContainsKey(nombre), Nombres(nombre), Nothing)
            End Get
        End Property
        Friend Function Celda(ByVal fila As Integer, ByVal col As Integer) As Cell
            Dim k = CLng(fila) * 16384 + col
            If Not dicCeldas.ContainsKey(k) Then dicCeldas(k) = New Cell(Me, fila, col)
            Return dicCeldas(k)
        End Function
        Friend Property AnchoColumna(ByVal col As Integer) As Double
            Get
                Return If(Anchos.ContainsKey(col), Anchos(col), 300)
            End Get
            Set(value As Double)
                Anchos(col) = value
                AvisarCambio()
            End Set
        End Property
        Friend Sub AvisarCambio()
            RaiseEvent CeldaCambiada()
        End Sub
        Friend ReadOnly Property Usadas As IEnumerable(Of Cell)
            Get
                Return dicCeldas.Values.Where(Function(c) Not c.Value.IsEmpty AndAlso c.DisplayText <> "")
            End Get
        End Property
        Public Function GetUsedRange() As CellRange
            Dim u = Usadas.ToList()
            Return If(u.Count = 0, New CellRange(Me, 0, 0, -1, -1), New CellRange(Me, 0, 0, u.Max(Function(c) c.RowIndex), u.Max(Function(c) c.ColumnIndex)))
        End Function
        Public Sub Clear()
            dicCeldas.Clear()
            AvisarCambio()
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits Utils.DXCollection(Of Worksheet)
        Private oActiva As Worksheet
        Default Public Overloads ReadOnly Property Item(ByVal nombre As String) As Worksheet
            Get
                Return Me.FirstOrDefault(Function(h) h.Name = nombre)
            End Get
        End Property
        Public Property ActiveWorksheet As Worksheet
            Get
                If oActiva Is Nothing OrElse Not Contains(oActiva) Then oActiva = Me.FirstOrDefault()
                Return oActiva
            End Get
            Set(value As Worksheet)
                oActiva = value
                OnCambio()
            End Set
        End Property
    End Class

    Public Interface IWorkbook
        ReadOnly Property Worksheets As WorksheetCollection
        Sub LoadDocument(ByVal fichero As String)
        Sub SaveDocument(ByVal fichero As String)
    End Interface

    ' Libro: lee y escribe el valor de las celdas de un .xlsx
    Partial Public Class Workbook
        Implements IWorkbook
        Public ReadOnly Property Worksheets As New WorksheetCollection Implements IWorkbook.Worksheets
        Public Sub New()
            Worksheets.Add(New Worksheet)
        End Sub
        Private Shared Function LeerXml(ByVal zip As ZipArchive, ByVal ruta As String) As XElement
            Dim e = zip.GetEntry(ruta)
            If e Is Nothing Then Return Nothing
            Using s = e.Open()
                Return XElement.Load(s)
            End Using
        End Function
        ''' <summary>
        ''' Only cell values are read; styles, number formats, column widths, comments and defined
        ''' names are dropped, and a formula cell keeps just its cached value. The real workbook
        ''' loads all of these. Sheets are paired by position with xl/worksheets/sheetN.xml instead
        ''' of through the workbook relationships.
        ''' </summary>
        Public Sub LoadDocument(ByVal fichero As String) Implements IWorkbook.LoadDocument
            Using zip = ZipFile.OpenRead(fichero)
                Dim compartidas = If(LeerXml(zip, "xl/sharedStrings.xml")?.Elements().Select(Function(si) String.Concat(si.Descendants().Where(Function(x) x.Name.LocalName = "t").Select(Function(x) x.Value))).ToList(), New List(Of String))
                Dim libro = LeerXml(zip, "xl/workbook.xml")
                Worksheets.Clear()
                Dim n = 1
                For Each sh In libro.Descendants().Where(Function(x) x.Name.LocalName = "sheet")
                    Dim hoja As New Worksheet With {.Name = sh.@name}
                    Dim xh = LeerXml(zip, "xl/worksheets/sheet" & n & ".xml")
                    n += 1
                    If xh IsNot Nothing Then
                        For Each c In xh.Descendants().Where(Function(x) x.Name.LocalName = "c")
                            Dim r = c.@r, col = 0, i = 0
                            Do While i < r.Length AndAlso Char.IsLetter(r(i))
                                col = col * 26 + (Asc(Char.ToUpper(r(i))) - 64) : i += 1
                            Loop
                            Dim v = c.Elements().FirstOrDefault(Function(x) x.Name.LocalName = "v")?.Value
                            Dim valor As Object = v
                            Select Case c.@t
                                Case "s" : valor = compartidas(CInt(v))
                                Case "inlineStr" : valor = String.Concat(c.Descendants().Where(Function(x) x.Name.LocalName = "t").Select(Function(x) x.Value))
                                Case "b" : valor = (v = "1")
                                Case "str", "e"
                                Case Else
                                    ' Because styles are not read, a date stored in the file as a
                                    ' serial number loads as that plain Double. DisplayText then
                                    ' shows the number unless a NumberFormat is set.
                                    Dim d As Double
                                    If v IsNot Nothing AndAlso Double.TryParse(v, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then valor = d
                            End Select
                            hoja.Celda(CInt(r.Substring(i)) - 1, col - 1).Value = CellValue.FromObject(valor)
                        Next
                    End If
                    Worksheets.Add(hoja)
                Next
            End Using
        End Sub
        ''' <summary>
        ''' Only values are written, as inline strings or plain numbers, with no styles, column
        ''' widths, comments, defined names or shared strings. The real SaveDocument writes all of
        ''' these.
        ''' </summary>
        Public Sub SaveDocument(ByVal fichero As String) Implements IWorkbook.SaveDocument
            Dim ns As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main", nr As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
            Dim nRel As XNamespace = "http://schemas.openxmlformats.org/package/2006/relationships", nTipos As XNamespace = "http://schemas.openxmlformats.org/package/2006/content-types"
            Dim dir = Path.GetDirectoryName(Path.GetFullPath(fichero))
            Directory.CreateDirectory(dir)
            If File.Exists(fichero) Then File.Delete(fichero)
            Using zip = ZipFile.Open(fichero, ZipArchiveMode.Create)
                Dim escribir = Sub(ruta As String, x As XElement)
                                   Using s = zip.CreateEntry(ruta).Open()
                                       x.Save(s)
                                   End Using
                               End Sub
                Dim tipos As New XElement(nTipos + "Types",
                    New XElement(nTipos + "Default", New XAttribute("Extension", "rels"), New XAttribute("ContentType", "application/vnd.openxmlformats-package.relationships+xml")),
                    New XElement(nTipos + "Default", New XAttribute("Extension", "xml"), New XAttribute("ContentType", "application/xml")),
                    New XElement(nTipos + "Override", New XAttribute("PartName", "/xl/workbook.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml")))
                Dim rels As New XElement(nRel + "Relationships")
                Dim hojas As New XElement(ns + "sheets")
                For i = 1 To Worksheets.Count
                    Dim h = Worksheets(i - 1)
                    tipos.Add(New XElement(nTipos + "Override", New XAttribute("PartName", "/xl/worksheets/sheet" & i & ".xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml")))
                    rels.Add(New XElement(nRel + "Relationship", New XAttribute("Id", "rId" & i), New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"), New XAttribute("Target", "worksheets/sheet" & i & ".xml")))
                    hojas.Add(New XElement(ns + "sheet", New XAttribute("name", h.Name), New XAttribute("sheetId", i), New XAttribute(nr + "id", "rId" & i)))
                    Dim datos As New XElement(ns + "sheetData")
                    For Each fila In h.Usadas.GroupBy(Function(c) c.RowIndex).OrderBy(Function(g) g.Key)
                        Dim xf As New XElement(ns + "row", New XAttribute("r", fila.Key + 1))
                        For Each c In fila.OrderBy(Function(x) x.ColumnIndex)
                            Dim ref = NombreColumna(c.ColumnIndex) & (c.RowIndex + 1)
                            ' Dates and booleans are not numeric here, so they are written as
                            ' inline text taken from DisplayText. A True cell or a date therefore
                            ' comes back from LoadDocument as a text cell, whereas the xlsx format
                            ' stores booleans with t="b" and dates as styled serial numbers.
                            If Not c.Value.IsNumeric Then
                                xf.Add(New XElement(ns + "c", New XAttribute("r", ref), New XAttribute("t", "inlineStr"), New XElement(ns + "is", New XElement(ns + "t", c.DisplayText))))
                            Else
                                xf.Add(New XElement(ns + "c", New XAttribute("r", ref), New XElement(ns + "v", c.Value.NumericValue.ToString(Globalization.CultureInfo.InvariantCulture))))
                            End If
                        Next
                        datos.Add(xf)
                    Next
                    escribir("xl/worksheets/sheet" & i & ".xml", New XElement(ns + "worksheet", datos))
                Next
                escribir("[Content_Types].xml", tipos)
                escribir("_rels/.rels", New XElement(nRel + "Relationships", New XElement(nRel + "Relationship", New XAttribute("Id", "rId1"),
                    New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"), New XAttribute("Target", "xl/workbook.xml"))))
                escribir("xl/workbook.xml", New XElement(ns + "workbook", New XAttribute(XNamespace.Xmlns + "r", nr), hojas))
                escribir("xl/_rels/workbook.xml.rels", rels)
            End Using
        End Sub
        Friend Shared Function NombreColumna(ByVal col As Integer) As String
            Dim s = ""
            col += 1
            Do While col > 0
                s = Chr(65 + (col - 1) Mod 26) & s
                col = (col - 1) \ 26
            Loop
            Return s
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraSpreadsheet
    Public Class SpreadsheetCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell As Spreadsheet.Cell
        Public ReadOnly Property OldValue As Spreadsheet.CellValue
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property Value As Spreadsheet.CellValue
            Get
                Return Cell.Value
            End Get
        End Property
        Public Sub New(ByVal c As Spreadsheet.Cell, ByVal anterior As Spreadsheet.CellValue)
            Cell = c : OldValue = anterior : RowIndex = c.RowIndex : ColumnIndex = c.ColumnIndex
        End Sub
    End Class
    Public Delegate Sub SpreadsheetCellEventHandler(ByVal sender As Object, ByVal e As SpreadsheetCellEventArgs)

    Public Class SpreadsheetCellCancelEventArgs
        Inherits ComponentModel.CancelEventArgs
        Public ReadOnly Property Cell As Spreadsheet.Cell
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public Sub New(ByVal c As Spreadsheet.Cell)
            Cell = c : RowIndex = c.RowIndex : ColumnIndex = c.ColumnIndex
        End Sub
    End Class
    Public Delegate Sub SpreadsheetCellCancelEventHandler(ByVal sender As Object, ByVal e As SpreadsheetCellCancelEventArgs)

    Public Class CustomDrawCellBackgroundEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell As Spreadsheet.Cell
        Public Property BackColor As Color
        Public Property Handled As Boolean
        Public Sub New(ByVal c As Spreadsheet.Cell, ByVal fondo As Color)
            Cell = c : BackColor = fondo
        End Sub
    End Class
    Public Delegate Sub CustomDrawCellBackgroundEventHandler(ByVal sender As Object, ByVal e As CustomDrawCellBackgroundEventArgs)

    ' Hoja activa en un DataGridView en modo virtual
    Partial Public Class SpreadsheetControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ComponentModel.ISupportInitialize
        Private ReadOnly tabla As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersWidth = 50}
        Private sFichero As String = ""
        Private WithEvents hoja As Spreadsheet.Worksheet
        Private WithEvents hojas As Spreadsheet.WorksheetCollection
        Public ReadOnly Property Document As New Spreadsheet.Workbook
        Public Event CellBeginEdit As SpreadsheetCellCancelEventHandler
        Public Event CellValueChanged As SpreadsheetCellEventHandler
        Public Event CustomDrawCellBackground As CustomDrawCellBackgroundEventHandler
        Public Event SelectionChanged As EventHandler
        Public Sub New()
            Controls.Add(tabla)
            hojas = Document.Worksheets
            AddHandler tabla.CellValueNeeded, Sub(s, e) e.Value = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).DisplayText
            AddHandler tabla.CellValuePushed, Sub(s, e)
                                                  Dim d As Double, txt = Convert.ToString(e.Value), c = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex), anterior = c.Value
                                                  ' User input is parsed only as a number in the
                                                  ' current culture; anything else is kept as text. A
                                                  ' typed date, TRUE, or text starting with = stays a
                                                  ' string, whereas the real control converts dates
                                                  ' and booleans and evaluates formulas.
                                                  c.Value = If(Double.TryParse(txt, d), Spreadsheet.CellValue.FromObject(d), Spreadsheet.CellValue.FromObject(txt))
                                                  RaiseEvent CellValueChanged(Me, New SpreadsheetCellEventArgs(c, anterior))
                                              End Sub
            AddHandler tabla.CellBeginEdit, Sub(s, e)
                                                Dim a As New SpreadsheetCellCancelEventArgs(ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex))
                                                RaiseEvent CellBeginEdit(Me, a)
                                                e.Cancel = a.Cancel
                                            End Sub
            AddHandler tabla.CellFormatting, AddressOf Tabla_CellFormatting
            AddHandler tabla.CellToolTipTextNeeded, Sub(s, e) e.ToolTipText = String.Join(vbNewLine, ActiveWorksheet.Comments.Where(Function(c) c.Range.TopRowIndex = e.RowIndex AndAlso c.Range.LeftColumnIndex = e.ColumnIndex).Select(Function(c) c.Author & ": " & c.Text))
            AddHandler tabla.CurrentCellChanged, Sub() RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            AddHandler tabla.MouseWheel, Sub(s, e) OnMouseWheel(e)
            AddHandler tabla.KeyDown, AddressOf Tabla_KeyDown
            Mostrar()
        End Sub
        Private Sub Tabla_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex), f = c.Formato
            If f IsNot Nothing Then
                e.CellStyle.BackColor = f.Fill.BackgroundColor
                e.CellStyle.ForeColor = f.Font.Color
                e.CellStyle.Font = New Font(f.Font.Name, CSng(f.Font.Size), If(f.Font.Bold, FontStyle.Bold, FontStyle.Regular) Or If(f.Font.Italic, FontStyle.Italic, FontStyle.Regular))
                Select Case f.Alignment.Horizontal
                    Case Spreadsheet.SpreadsheetHorizontalAlignment.Right : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Case Spreadsheet.SpreadsheetHorizontalAlignment.Center : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case Spreadsheet.SpreadsheetHorizontalAlignment.Left : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
            End If
            Dim a As New CustomDrawCellBackgroundEventArgs(c, e.CellStyle.BackColor)
            ' Only BackColor is taken back from the handler. Handled is never read and no drawing
            ' surface is passed, whereas in the real event a handler draws the background itself
            ' and sets Handled to skip the default drawing.
            RaiseEvent CustomDrawCellBackground(Me, a)
            e.CellStyle.BackColor = a.BackColor
        End Sub
        Public ReadOnly Property ActiveWorksheet As Spreadsheet.Worksheet
            Get
                Return Document.Worksheets.ActiveWorksheet
            End Get
        End Property
        Public ReadOnly Property ActiveCell As Spreadsheet.Cell
            Get
                Dim c = tabla.CurrentCell
                Return ActiveWorksheet.Cells(If(c Is Nothing, 0, c.RowIndex), If(c Is Nothing, 0, c.ColumnIndex))
            End Get
        End Property
        Public Function GetCellBounds(ByVal fila As Integer, ByVal col As Integer) As Rectangle
            If fila >= tabla.RowCount OrElse col >= tabla.ColumnCount Then Return Rectangle.Empty
            Return tabla.GetCellDisplayRectangle(col, fila, False)
        End Function
        ' Los cambios hechos por código solo repintan; CellValueChanged es para lo que escribe el usuario
        Private Sub hoja_CeldaCambiada() Handles hoja.CeldaCambiada
            Mostrar()
        End Sub
        Private Sub hojas_CollectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles hojas.CollectionChanged
            Mostrar()
        End Sub
        Private Sub Mostrar()
            If ActiveWorksheet Is Nothing Then Return
            If hoja IsNot ActiveWorksheet Then hoja = ActiveWorksheet
            Dim r = hoja.GetUsedRange()
            If tabla.ColumnCount < r.ColumnCount + 10 Then
                For i = tabla.ColumnCount To r.ColumnCount + 9
                    tabla.Columns.Add(Spreadsheet.Workbook.NombreColumna(i), Spreadsheet.Workbook.NombreColumna(i))
                Next
            End If
            For Each par In hoja.Anchos
                If par.Key < tabla.ColumnCount Then tabla.Columns(par.Key).Width = Math.Max(20, CInt(par.Value / 3))
            Next
            tabla.RowCount = Math.Max(tabla.RowCount, r.RowCount + 50)
            tabla.Invalidate()
        End Sub
        Public Sub LoadDocument(ByVal fichero As String)
            Document.LoadDocument(fichero)
            sFichero = fichero
            tabla.RowCount = 0
            Mostrar()
        End Sub
        Public Sub LoadDocument()
            Using dlg As New OpenFileDialog With {.Filter = "Libros Excel (*.xlsx)|*.xlsx|Todos (*.*)|*.*"}
                If dlg.ShowDialog() = DialogResult.OK Then LoadDocument(dlg.FileName)
            End Using
        End Sub
        Public Sub SaveDocument(ByVal fichero As String)
            tabla.EndEdit()
            Document.SaveDocument(fichero)
            sFichero = fichero
        End Sub
        Public Sub SaveDocumentAs()
            Using dlg As New SaveFileDialog With {.Filter = "Libros Excel (*.xlsx)|*.xlsx", .DefaultExt = "xlsx"}
                If dlg.ShowDialog() = DialogResult.OK Then SaveDocument(dlg.FileName)
            End Using
        End Sub
        ' Ctrl+S guarda el libro (pide el archivo si no tiene) y Ctrl+O abre uno, como el control real
        Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.Control AndAlso e.KeyCode = Keys.S Then
                e.SuppressKeyPress = True
                If sFichero = "" Then SaveDocumentAs() Else SaveDocument(sFichero)
            ElseIf e.Control AndAlso e.KeyCode = Keys.O Then
                e.SuppressKeyPress = True : LoadDocument()
            End If
        End Sub
        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' Barra de fórmulas: muestra y cambia el valor de la celda activa
    Public Class SpreadsheetFormulaBarControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill}
        Private WithEvents hoja As SpreadsheetControl
        Public Sub New()
            Controls.Add(txt)
            Height = txt.PreferredHeight
            AddHandler txt.KeyDown, Sub(s, e)
                                        ' txt.Text goes through the String widening operator, so
                                        ' the value is always text. Typing 12 here stores the
                                        ' string "12" (IsNumeric is false, so it is saved as
                                        ' inlineStr), unlike the grid, which parses numbers, and
                                        ' unlike the real formula bar.
                                        If e.KeyCode = Keys.Enter AndAlso hoja IsNot Nothing Then hoja.ActiveCell.Value = txt.Text : e.Handled = True
                                    End Sub
        End Sub
        Public Property SpreadsheetControl As SpreadsheetControl
            Get
                Return hoja
            End Get
            Set(value As SpreadsheetControl)
                hoja = value
                Actualizar()
            End Set
        End Property
        Private Sub Actualizar() Handles hoja.SelectionChanged
            txt.Text = If(hoja Is Nothing, "", hoja.ActiveCell.DisplayText)
        End Sub
    End Class
End Namespace
