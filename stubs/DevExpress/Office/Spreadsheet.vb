' Stand-in for DevExpress (area Office): DevExpress.Spreadsheet (workbook, worksheets, cells) and XtraSpreadsheet.SpreadsheetControl,
' shown in a DataGridView. Documents are read and written as plain .xlsx (first sheet values only).
Imports System.IO
Imports System.IO.Compression

Namespace DevExpress.Spreadsheet
    Partial Public Class Cell
        Private ReadOnly hoja As Worksheet
        Private oValor As Object
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Friend Sub New(ByVal h As Worksheet, ByVal fila As Integer, ByVal col As Integer)
            hoja = h : RowIndex = fila : ColumnIndex = col
        End Sub
        Public Property Value As Object
            Get
                Return oValor
            End Get
            Set(value As Object)
                Dim anterior = oValor
                oValor = value
                hoja.AvisarCambio(Me, anterior)
            End Set
        End Property
        Public ReadOnly Property DisplayText As String
            Get
                Return Convert.ToString(oValor)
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
    End Class

    Public Class CellRange
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public Sub New(ByVal filas As Integer, ByVal columnas As Integer)
            RowCount = filas : ColumnCount = columnas
        End Sub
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
    End Class

    Partial Public Class Worksheet
        Private ReadOnly dicCeldas As New Dictionary(Of Long, Cell)
        Friend ReadOnly Anchos As New Dictionary(Of Integer, Double)
        Friend Event CeldaCambiada(ByVal c As Cell, ByVal anterior As Object)
        Public Property Name As String = "Hoja1"
        Public ReadOnly Property Cells As CellCollection
        Public Sub New()
            Cells = New CellCollection(Me)
        End Sub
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
                AvisarCambio(Nothing, Nothing)
            End Set
        End Property
        Friend Sub AvisarCambio(ByVal c As Cell, ByVal anterior As Object)
            RaiseEvent CeldaCambiada(c, anterior)
        End Sub
        Friend ReadOnly Property Usadas As IEnumerable(Of Cell)
            Get
                Return dicCeldas.Values.Where(Function(c) c.Value IsNot Nothing AndAlso c.DisplayText <> "")
            End Get
        End Property
        Public Function GetUsedRange() As CellRange
            Dim u = Usadas.ToList()
            Return If(u.Count = 0, New CellRange(0, 0), New CellRange(u.Max(Function(c) c.RowIndex) + 1, u.Max(Function(c) c.ColumnIndex) + 1))
        End Function
        Public Sub Clear()
            dicCeldas.Clear()
            AvisarCambio(Nothing, Nothing)
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits Utils.DXCollection(Of Worksheet)
        Default Public Overloads ReadOnly Property Item(ByVal nombre As String) As Worksheet
            Get
                Return Me.FirstOrDefault(Function(h) h.Name = nombre)
            End Get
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
                                    Dim d As Double
                                    If v IsNot Nothing AndAlso Double.TryParse(v, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then valor = d
                            End Select
                            hoja.Celda(CInt(r.Substring(i)) - 1, col - 1).Value = valor
                        Next
                    End If
                    Worksheets.Add(hoja)
                Next
            End Using
        End Sub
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
                            If TypeOf c.Value Is String OrElse TypeOf c.Value Is Date OrElse Not IsNumeric(c.Value) Then
                                xf.Add(New XElement(ns + "c", New XAttribute("r", ref), New XAttribute("t", "inlineStr"), New XElement(ns + "is", New XElement(ns + "t", c.DisplayText))))
                            Else
                                xf.Add(New XElement(ns + "c", New XAttribute("r", ref), New XElement(ns + "v", Convert.ToDouble(c.Value).ToString(Globalization.CultureInfo.InvariantCulture))))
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
        Public ReadOnly Property OldValue As Object
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property Value As Object
            Get
                Return Cell.Value
            End Get
        End Property
        Public Sub New(ByVal c As Spreadsheet.Cell, ByVal anterior As Object)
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
        Inherits Control
        Implements ComponentModel.ISupportInitialize
        Private ReadOnly tabla As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersWidth = 50}
        Private WithEvents hoja As Spreadsheet.Worksheet
        Public ReadOnly Property Document As New Spreadsheet.Workbook
        Public Event CellBeginEdit As SpreadsheetCellCancelEventHandler
        Public Event CellValueChanged As SpreadsheetCellEventHandler
        Public Event CustomDrawCellBackground As CustomDrawCellBackgroundEventHandler
        Public Sub New()
            Controls.Add(tabla)
            AddHandler tabla.CellValueNeeded, Sub(s, e) e.Value = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).DisplayText
            AddHandler tabla.CellValuePushed, Sub(s, e) ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).Value = e.Value
            AddHandler tabla.CellBeginEdit, Sub(s, e)
                                                Dim a As New SpreadsheetCellCancelEventArgs(ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex))
                                                RaiseEvent CellBeginEdit(Me, a)
                                                e.Cancel = a.Cancel
                                            End Sub
            AddHandler tabla.CellFormatting, Sub(s, e)
                                                 If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                                                 Dim a As New CustomDrawCellBackgroundEventArgs(ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex), e.CellStyle.BackColor)
                                                 RaiseEvent CustomDrawCellBackground(Me, a)
                                                 e.CellStyle.BackColor = a.BackColor
                                             End Sub
            Mostrar()
        End Sub
        Public ReadOnly Property ActiveWorksheet As Spreadsheet.Worksheet
            Get
                Return Document.Worksheets(0)
            End Get
        End Property
        Public ReadOnly Property ActiveCell As Spreadsheet.Cell
            Get
                Dim c = tabla.CurrentCell
                Return ActiveWorksheet.Cells(If(c Is Nothing, 0, c.RowIndex), If(c Is Nothing, 0, c.ColumnIndex))
            End Get
        End Property
        Private Sub hoja_CeldaCambiada(ByVal c As Spreadsheet.Cell, ByVal anterior As Object) Handles hoja.CeldaCambiada
            If c IsNot Nothing Then RaiseEvent CellValueChanged(Me, New SpreadsheetCellEventArgs(c, anterior))
            Mostrar()
        End Sub
        Private Sub Mostrar()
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
            tabla.RowCount = 0
            Mostrar()
        End Sub
        Public Sub SaveDocument(ByVal fichero As String)
            tabla.EndEdit()
            Document.SaveDocument(fichero)
        End Sub
        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
