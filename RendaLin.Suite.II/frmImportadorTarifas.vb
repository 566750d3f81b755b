' Turns a spreadsheet of supplier price-list rows into inserts and updates on the Articulos table.
' Load creates the spreadsheet control and calls Importar, which lays out a fixed 15-column header
' on the "Tarifa Proveedor" sheet, names the family and subfamily columns, and builds two hidden
' lookup editors for them. The selection and mouse-wheel handlers move those editors over the
' active cell, and a pick is written back into that cell as a description. cmdImportar walks the
' rows and sends each one to Actualizar or DarAlta, which compare or collect the cell values, run
' the SQL, log the change and colour the handled cell. Actualizar and DarAlta share the
' option-panel controls (chkUsarFam, chkNoUsarComposicion, the warehouse, supplier and VAT
' lookups), so those controls decide behaviour for every row of a run.
Imports System.Drawing
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Menu
Imports Funciones
Imports System.ComponentModel

Public Class frmImportadorTarifas
    Public sCampoCodigo As String = "strReferencia"
    Public sTabla As String = "Articulos"
    Public bTexto As Boolean
    Public sTipoDocumento As String
    Dim sAntiguoValor As String
    Dim bNoCerrar As Boolean = False
    Dim bCanceloCambio As Boolean = False
    Dim SeleccionMultiple As clsSeleccionMultipleGrid
    ''' <summary>
    ''' Cancels any close request while bNoCerrar is True, so the form stays open until that flag is
    ''' cleared.
    ''' </summary>
    Private Sub frmCambioTarifas_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If bNoCerrar Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Importar must run last here. It needs the spreadsheet control that is created and placed
    ''' here, and it sets the workbook, worksheet and range fields that CheckCondition reads on
    ''' every later selection change.
    ''' </summary>
    Private Sub frmCambioTarifas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' A fresh control replaces the one held by the WithEvents field. In VB, reassigning that
        ' field moves the Handles subscriptions to the new instance, so the handlers declared with
        ' Handles follow it.
        SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl
        Try
            ' If the formula bar cannot be bound to the new control, the error is only shown in a
            ' message box and the form goes on loading.
            SpreadsheetFormulaBarControl1.SpreadsheetControl = SpreadsheetControl1
        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try
        ' Added to the form at run time and brought to the front so it fills the client area above
        ' the designer controls.
        Me.Controls.Add(SpreadsheetControl1)
        SpreadsheetControl1.Visible = True
        SpreadsheetControl1.Dock = DockStyle.Fill
        SpreadsheetControl1.BringToFront()
        ' These fill the family and subfamily lookups in the options panel, which cmdImportar
        ' requires when chkUsarFam is checked.
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)

        Importar()
    End Sub

    ''' <summary>
    ''' Returns a hidden grid lookup bound to dtTable that acts as an in-cell picker. Its parent is
    ''' the spreadsheet, so the cell bounds used later are in the same coordinates.
    ''' DisableTextEditor means a value can only come from the list. Every change of its EditValue
    ''' is routed to cmbBox_EditValueChanged, which writes the value into the active cell.
    ''' </summary>
    Private Function CreateLookUp(ByVal dtTable As DataTable, ByVal sDisplay As String, ByVal sValue As String) As GridLookUpEdit
        Dim GridLookUpEdit As New GridLookUpEdit
        GridLookUpEdit.Properties.DataSource = dtTable
        GridLookUpEdit.Properties.DisplayMember = sDisplay
        GridLookUpEdit.Properties.ValueMember = sValue
        GridLookUpEdit.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        GridLookUpEdit.Visible = False
        GridLookUpEdit.Parent = SpreadsheetControl1
        AddHandler CType(GridLookUpEdit, BaseEdit).EditValueChanged, AddressOf cmbBox_EditValueChanged
        Return GridLookUpEdit
    End Function

    ''' <summary>
    ''' Set only while UpdateGridLookUpEdit copies the cell text into an editor. It stops the
    ''' EditValueChanged event raised by that copy from writing the same text back into the cell.
    ''' </summary>
    Dim isInitialLoading As Boolean = False

    ''' <summary>
    ''' Copies the picked value into the active cell. Both lookups use strDescripcion as their value
    ''' member, so the cell receives a description, and Actualizar and DarAlta turn it back into a
    ''' code.
    ''' </summary>
    Private Sub cmbBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not isInitialLoading Then
            Me.SpreadsheetControl1.ActiveCell.Value = TryCast(sender, BaseEdit).EditValue.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Refreshed at the start of each UpdateGridLookUpEdit call; CheckCondition tests this cell
    ''' against the named column ranges.
    ''' </summary>
    Private activeCell As Cell
    ''' <summary>
    ''' Taken from SpreadsheetControl1.Document in Importar; CheckCondition compares its active
    ''' worksheet with the sheet that holds each range.
    ''' </summary>
    Private workbook As IWorkbook

    ''' <summary>
    ''' The family editor, the sheet it belongs to and the "Familia" range (column D). The initial
    ''' New instance is replaced by the editor returned from CreateLookUp in Importar.
    ''' </summary>
    Dim GridLookUpEditFam As New GridLookUpEdit
    Dim worksheetFam As Worksheet
    Dim slueHojaFam As CellRange

    ''' <summary>
    ''' The same trio for subfamilies, bound to the "SubFamilia" range (column E).
    ''' </summary>
    Dim GridLookUpEditSub As New GridLookUpEdit
    Dim worksheetSub As Worksheet
    Dim slueHojaSub As CellRange

    Dim GridLookUpEditPE As New GridLookUpEdit
    Dim worksheetPE As Worksheet
    Dim slueHojaPE As CellRange

    ''' <summary>
    ''' Scrolling moves the cells under editors that stay in place, so both editors are repositioned
    ''' or hidden again.
    ''' </summary>
    Public Sub spreadsheetControl1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SpreadsheetControl1.MouseWheel
        UpdateGridLookUpEdit(GridLookUpEditFam)
        UpdateGridLookUpEdit(GridLookUpEditSub)
    End Sub

    ''' <summary>
    ''' Each selection change re-evaluates both editors. At most one can match, because each is tied
    ''' to its own column.
    ''' </summary>
    Public Sub spreadsheetControl1_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SpreadsheetControl1.SelectionChanged
        UpdateGridLookUpEdit(GridLookUpEditFam)
        UpdateGridLookUpEdit(GridLookUpEditSub)
    End Sub

    ''' <summary>
    ''' Shows the given editor exactly over the active cell when that cell lies in the editor's
    ''' column on its sheet; otherwise the editor is detached and hidden. An empty rectangle from
    ''' GetCellBounds (for example, a cell scrolled out of view) also hides it. When shown, the
    ''' editor is loaded with the cell's current text and takes on the cell's colours and font, so
    ''' it looks like part of the sheet.
    ''' </summary>
    Public Sub UpdateGridLookUpEdit(ByVal GridLookUpEdit As GridLookUpEdit)
        activeCell = SpreadsheetControl1.ActiveCell
        If Not CheckCondition(GridLookUpEdit) Then
            GridLookUpEdit.Parent = Nothing
            GridLookUpEdit.Visible = False
            Return
        End If
        Dim bounds As Rectangle = SpreadsheetControl1.GetCellBounds(activeCell.RowIndex, activeCell.ColumnIndex)
        If bounds.IsEmpty Then
            GridLookUpEdit.Parent = Nothing
            GridLookUpEdit.Visible = False
            Return
        End If
        GridLookUpEdit.Parent = SpreadsheetControl1
        GridLookUpEdit.Bounds = bounds
        GridLookUpEdit.Visible = True
        ' The guard is raised around the assignment because setting EditValue fires
        ' EditValueChanged, which would otherwise write the same text back into the cell.
        isInitialLoading = True
        CType(GridLookUpEdit, BaseEdit).EditValue = activeCell.Value.TextValue
        isInitialLoading = False
        UpdateGridLookUpAppearance(activeCell, GridLookUpEdit)
    End Sub

    ''' <summary>
    ''' Decides which range to test from the Tag that Importar sets ("Familias" or "SubFamilias").
    ''' It returns True only when the active worksheet is the one holding that range and the active
    ''' cell intersects it. Example: with D5 active on "Tarifa Proveedor", the family check gives
    ''' True and the subfamily check gives False, since D belongs only to the "Familia" column
    ''' range.
    ''' </summary>
    Private Function CheckCondition(ByVal GridLookUpEdit As GridLookUpEdit) As Boolean
        Select Case CType(GridLookUpEdit, Control).Tag
            Case "Familias"
                Return If(worksheetFam Is workbook.Worksheets.ActiveWorksheet, slueHojaFam.IsIntersecting(activeCell), False)
            Case "SubFamilias"
                Return If(worksheetSub Is workbook.Worksheets.ActiveWorksheet, slueHojaSub.IsIntersecting(activeCell), False)
        End Select
    End Function

    ''' <summary>
    ''' Copies the cell's fill colour, font colour, font name, size and bold/italic state onto the
    ''' editor. The header cells D1 and E1 lie inside the named column ranges, so an editor can sit
    ''' over them. These cells get their labels written again each time this runs.
    ''' </summary>
    Public Sub UpdateGridLookUpAppearance(ByVal source As Cell, ByVal GridLookUpEdit As DevExpress.XtraEditors.GridLookUpEdit)
        CType(GridLookUpEdit, Control).BackColor = source.Fill.BackgroundColor
        Dim spreadsheetFont As SpreadsheetFont = source.Font
        CType(GridLookUpEdit, BaseEdit).ForeColor = spreadsheetFont.Color
        CType(GridLookUpEdit, BaseEdit).Font = New Font(spreadsheetFont.Name, CSng(spreadsheetFont.Size), GetFontStyle(spreadsheetFont))
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).Value = "Familia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).Value = "SubFamilia"
    End Sub

    ''' <summary>
    ''' Maps only the Bold and Italic flags onto a System.Drawing style; other font attributes stay
    ''' Regular. Example: a bold italic cell yields Bold Or Italic, and a plain cell yields Regular.
    ''' </summary>
    Public Function GetFontStyle(ByVal font As SpreadsheetFont) As FontStyle
        Dim fontStyle As FontStyle = System.Drawing.FontStyle.Regular
        If font.Bold Then
            fontStyle = fontStyle Or System.Drawing.FontStyle.Bold
        End If
        If font.Italic Then
            fontStyle = fontStyle Or System.Drawing.FontStyle.Italic
        End If
        Return fontStyle
    End Function

    ''' <summary>
    ''' Blocks in-cell typing in the family and subfamily columns, so those values can only arrive
    ''' through the lookup editors. It also blocks typing anywhere in header row 0.
    ''' </summary>
    Private Sub spreadsheetControl1_CellBeginEdit(ByVal sender As Object, ByVal e As DevExpress.XtraSpreadsheet.SpreadsheetCellCancelEventArgs) Handles SpreadsheetControl1.CellBeginEdit
        If CheckCondition(GridLookUpEditFam) Then
            e.Cancel = True
        End If
        If CheckCondition(GridLookUpEditSub) Then
            e.Cancel = True
        End If
        If e.RowIndex = 0 Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Catches header changes that reach the cell without passing through CellBeginEdit and puts
    ''' the previous value back.
    ''' </summary>
    Private Sub SpreadsheetControl1_CellValueChanged(sender As Object, e As SpreadsheetCellEventArgs) Handles SpreadsheetControl1.CellValueChanged
        If e.RowIndex = 0 Then
            e.Cell.Value = e.OldValue
        End If
    End Sub
    ''' <summary>
    ''' Lays out the import template on the active sheet and wires the lookup editors. It runs from
    ''' Load and again after nbAbrir loads a file. On a loaded file it renames that file's active
    ''' sheet and rewrites its header row and column formats over whatever was there.
    ''' </summary>
    Private Sub Importar()
        Dim sSQL As String

        ' Fills the VAT, warehouse and supplier lookups. DarAlta copies their EditValue into every
        ' new article.
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)

        nbGuardar.Visible = True
        nbOpciones.Visible = True
        nbAbrir.Visible = True

        ' The sheet name is fixed because the family and subfamily range setup further down
        ' fetches the worksheet by this exact name.
        SpreadsheetControl1.ActiveWorksheet.Name = "Tarifa Proveedor"

        ' Header row 0 defines the column order that Actualizar and DarAlta read by index: 0 own
        ' reference, 1 supplier reference, 2 description, 3 family, 4 subfamily, 5 EAN, 6
        ' specifications, 7–10 dimensions and weight, 11–14 prices.
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 0).Value = "Ref. Propia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 0).ColumnWidth = 350

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 1).Value = "Ref. Proveedor"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 1).ColumnWidth = 350
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 2).Value = "Descripción"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 2).ColumnWidth = 900

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).Value = "Familia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).ColumnWidth = 300
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).Value = "SubFamilia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).ColumnWidth = 300

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 5).Value = "Ean"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 5).ColumnWidth = 350

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 6).Value = "Especificaciones"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 6).ColumnWidth = 600

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 7).Value = "Ancho"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 7).ColumnWidth = 200

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 8).Value = "Largo"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 8).ColumnWidth = 200
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 9).Value = "Profundo"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 9).ColumnWidth = 200

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 10).Value = "Peso"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 10).ColumnWidth = 200

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 11).Value = "P. Tarifa Prove"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 11).ColumnWidth = 300

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 12).Value = "Dto. Prove"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 12).ColumnWidth = 300

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 13).Value = "P. Coste"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 13).ColumnWidth = 300

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 14).Value = "PVP"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 14).ColumnWidth = 300

        ' Columns A–G use the text format "@", so references and EAN codes keep their leading
        ' zeros and are not turned into numbers.
        For i = 0 To 6 Step 1
            SpreadsheetControl1.ActiveWorksheet.Columns(i).NumberFormat = "@"
            SpreadsheetControl1.ActiveWorksheet.Columns(i).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Left
        Next

        ' Columns H–O show grouped numbers with two decimals. The import reads DisplayText, so
        ' this format decides the text passed to PuntosXComas; for example, 1234.5 is read as
        ' "1,234.50" in a culture that groups with commas.
        For i = 7 To 14 Step 1
            SpreadsheetControl1.ActiveWorksheet.Columns(i).NumberFormat = "#,##0.00"
            SpreadsheetControl1.ActiveWorksheet.Columns(i).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
            SpreadsheetControl1.ActiveWorksheet.Cells(i).ColumnWidth = 300
        Next

        ' Gives whole columns D and E the defined names "Familia" and "SubFamilia", which the
        ' range lookups below resolve. Any error while naming is swallowed.
        Try
            DirectCast(SpreadsheetControl1.ActiveWorksheet.Columns(3), DevExpress.Spreadsheet.CellRange).Name = "Familia"
            DirectCast(SpreadsheetControl1.ActiveWorksheet.Columns(4), DevExpress.Spreadsheet.CellRange).Name = "SubFamilia"

        Catch ex As Exception

        End Try
        AddHandler SpreadsheetControl1.SelectionChanged, AddressOf spreadsheetControl1_SelectionChanged
        AddHandler SpreadsheetControl1.CellBeginEdit, AddressOf spreadsheetControl1_CellBeginEdit
        AddHandler SpreadsheetControl1.MouseWheel, AddressOf spreadsheetControl1_MouseWheel
        AddHandler SpreadsheetControl1.CustomDrawCellBackground, AddressOf SpreadsheetControl1_CustomDrawCellBackground
        AddHandler SpreadsheetControl1.CellValueChanged, AddressOf SpreadsheetControl1_CellValueChanged

        ' From here on CheckCondition can compare against the document's active sheet.
        workbook = SpreadsheetControl1.Document
        'Se Carga el combo familias
        Dim dtConsulta As New DataTable
        ' The family range is the whole named column D, header cell included.
        worksheetFam = workbook.Worksheets("Tarifa Proveedor")
        slueHojaFam = worksheetFam("Familia")
        ' Provides the family list shown in the editor's popup; the captions label the popup's
        ' grid columns.
        sSQL = "SELECT strCdFamilia, strDescripcion FROM Familias"
        dtConsulta = objFunciones.LlenarDataTable(sSQL)
        dtConsulta.Columns(0).Caption = "Familia"
        dtConsulta.Columns(1).Caption = "Descripción"
        'modificación para pasar del combo al grid de devEx
        GridLookUpEditFam = CreateLookUp(dtConsulta, "strDescripcion", "strDescripcion")
        ' CheckCondition dispatches on this Tag, so it must match the string tested there.
        CType(GridLookUpEditFam, Control).Tag = "Familias"

        'Se Carga el combo subfamilias
        worksheetSub = workbook.Worksheets("Tarifa Proveedor")
        ' Same setup for subfamilies over the named column E.
        slueHojaSub = worksheetSub("SubFamilia")
        sSQL = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias"
        dtConsulta = objFunciones.LlenarDataTable(sSQL)
        dtConsulta.Columns(0).Caption = "SubFamilia"
        dtConsulta.Columns(1).Caption = "Descripción"
        'modificación para pasar del combo al grid de devEx
        GridLookUpEditSub = CreateLookUp(dtConsulta, "strDescripcion", "strDescripcion")
        CType(GridLookUpEditSub, Control).Tag = "SubFamilias"

    End Sub

    ''' <summary>
    ''' SaveDocumentAs with no arguments lets the user choose where to save the sheet.
    ''' </summary>
    Private Sub nbGuardar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbGuardar.ElementClick
        SpreadsheetControl1.SaveDocumentAs()
    End Sub

    ''' <summary>
    ''' Loads a user-chosen file, then calls Importar so the loaded sheet gets the same header,
    ''' formats, named ranges and lookup editors. It also enables the composition panel.
    ''' </summary>
    Private Sub nbAbrir_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAbrir.ElementClick
        SpreadsheetControl1.Visible = True
        SpreadsheetControl1.Dock = DockStyle.Fill
        SpreadsheetControl1.BringToFront()
        SpreadsheetControl1.LoadDocument()
        Call Importar()
        PanelComposicion.Enabled = True
    End Sub

    ''' <summary>
    ''' Toggles the options panel that holds the family, warehouse, supplier, VAT and composition
    ''' settings.
    ''' </summary>
    Private Sub nbOpciones_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbOpciones.ElementClick
        If PanelOpciones.Visible Then PanelOpciones.Visible = False Else PanelOpciones.Visible = True
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then checks the options in order and stops at the first missing one.
    ''' With chkUsarFam, both a family and a subfamily are required; after that come warehouse,
    ''' supplier, VAT and, with chkNoUsarComposicion, a composition start. The loop then handles
    ''' rows 1 to 50000 and stops at the first blank supplier reference in column B.
    ''' </summary>
    Private Sub cmdImportar_Click(sender As System.Object, e As System.EventArgs) Handles cmdImportar.Click
        Dim PrimeraRef As String   'Primera Referencia a partir de la cual calculamos la siguiente.
        Dim sReferencia As String

        ' A No answer ends the click before any validation or database work.
        If objMsgBoxVoz.Show("¿Desea Importar las Referencias?", False, True, False, "", "") = MsgBoxResult.No Then Exit Sub

        If chkUsarFam.Checked Then
            If slueFamilias.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Familia", False, False, False, "", "")
                slueFamilias.ShowPopup()
                Exit Sub
            End If
            If slueSubFamilias.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una SubFamilia", False, False, False, "", "")
                slueSubFamilias.ShowPopup()
                Exit Sub
            End If
        End If
        ' Only one message is shown per click, for the first empty lookup; the Else branch, which
        ' holds all the work, runs only when all three are filled.
        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacen", False, False, False, "", "")
            slueAlmacen.ShowPopup()
        ElseIf slueProveedor.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
            slueProveedor.ShowPopup()
        ElseIf slueTipoIva.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Tipo de I.V.A.", False, False, False, "", "")
            slueTipoIva.ShowPopup()
        Else
            If chkNoUsarComposicion.Checked Then
                If txtInicio.Text = "" Then
                    objMsgBoxVoz.Show("Introduzca un Inicio en la Composición de la Nueva Referencia", False, False, False, "", "")
                    txtInicio.Focus()
                    Exit Sub
                End If
            End If

            ' The wait form stays up for the whole row loop and is closed after it.
            AbrirFrmEspere()
            For i = 1 To 50000
                If SpreadsheetControl1.ActiveWorksheet.Cells(i, 1).DisplayText = "" Then Exit For
                ' Calls Vinculo with Articulos, strRefProve twice and the supplier reference from
                ' column B. A non-empty result marks the row as existing for the option switch
                ' below.
                sReferencia = objFunciones.Vinculo("Articulos", "strRefProve", "strRefProve", SpreadsheetControl1.ActiveWorksheet.Cells(i, 1).DisplayText, NumTipoDato.Texto, NumTipoDato.Texto, "")

                ' rgOpciones index 0 updates existing rows and inserts new ones, 1 only inserts
                ' new rows, and 2 only updates existing ones. Example: an existing reference with
                ' index 1 is skipped.
                Select Case rgOpciones.SelectedIndex
                    Case 0
                        If sReferencia <> "" Then
                            Call Actualizar(i)
                        Else
                            Call DarAlta(i)
                        End If
                    Case 1
                        If sReferencia = "" Then
                            Call DarAlta(i)
                        End If
                    Case 2
                        If sReferencia <> "" Then
                            Call Actualizar(i)
                        End If
                End Select
            Next
            CerrarFrmEspere()
        End If
    End Sub

    ''' <summary>
    ''' Finds the article to update, then builds a SET list with only the fields whose cell is
    ''' non-empty and differs from the stored value, adding a log line per change. It then runs one
    ''' UPDATE, records the log with IncidenciaDirecta and marks the row's key cell.
    ''' </summary>
    Private Sub Actualizar(nRow As Integer)
        Dim sReferencia As String

        ' With chkNoUsarComposicion, the own reference is fetched from Articulos through the
        ' supplier reference in column B; otherwise column A is taken as typed, after
        ' CaracterNoValido.
        If chkNoUsarComposicion.Checked Then
            sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strRefProve", SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText, NumTipoDato.Texto, NumTipoDato.Texto, "")
        Else
            sReferencia = objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)
        End If
        ' An empty reference means nothing to update, so the row is left without colour or
        ' comment.
        If sReferencia = "" Then Exit Sub

        Dim SqlCampos As String = ""
        Dim sMsgLog As String
        ' The log starts with a title and the current date and time; each detected change adds one
        ' line.
        sMsgLog = "REFERENCIA ACTUALIZADA CON EL IMPORTADOR DE TARIFAS" & vbCrLf & "FECHA: " & Now & vbCrLf

        Dim sCamposAnteriores As String

        ' A cell whose cleaned text is empty leaves the stored field as it is; blank cells never
        ' clear data during an update.
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) <> "" Then
            sCamposAnteriores = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) <> sCamposAnteriores Then
                SqlCampos = SqlCampos & ",strDescripcion='" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) & "'"
                sMsgLog = sMsgLog & "Cambio de la Descripción: " & sCamposAnteriores & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) & vbCrLf
            End If
        End If

        Dim sCod As String
        Dim sCodAnt As String
        Dim sDesFam As String

        ' With chkUsarFam, the family picked in the options panel applies to every row. Otherwise
        ' the description in column D is converted to strCdFamilia through the Familias table and
        ' compared with the article's current code. The log shows the old code with its
        ' description, then the new one.
        If chkUsarFam.Checked Then
            sCod = slueFamilias.EditValue
            sCodAnt = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If slueFamilias.EditValue <> sCodAnt Then
                SqlCampos = SqlCampos & ",strCodFamilia='" & sCod & "'"
                sDesFam = objFunciones.Vinculo("Familias", "strDescripcion", "strCdFamilia", sCodAnt, NumTipoDato.Texto, NumTipoDato.Texto, "")
                sMsgLog = sMsgLog & "Cambio del Código de Familia: " & sCodAnt & " " & sDesFam & " por " & sCod & vbCrLf
            End If
        Else
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText) <> "" Then
                sCodAnt = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
                sCod = objFunciones.Vinculo("Familias", "strCdFamilia", "strDescripcion", SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sCod <> sCodAnt Then
                    SqlCampos = SqlCampos & ",strCodFamilia='" & sCod & "'"
                    sDesFam = objFunciones.Vinculo("Familias", "strDescripcion", "strCdFamilia", sCodAnt, NumTipoDato.Texto, NumTipoDato.Texto, "")
                    sMsgLog = sMsgLog & "Cambio del Código de Familia: " & sCodAnt & " " & sDesFam & " por " & sCod & " " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText) & vbCrLf
                End If
            End If
        End If

        ' Cleared so the subfamily block below starts from empty values and not the family ones.
        sCodAnt = ""
        sCod = ""
        sDesFam = ""

        ' Same logic as the family block, using the subfamily lookup or column E and the
        ' SubFamilias table.
        If chkUsarFam.Checked Then
            sCod = slueSubFamilias.EditValue
            sCodAnt = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If slueSubFamilias.EditValue <> sCodAnt Then
                SqlCampos = SqlCampos & ",strCodSubFamilia='" & sCod & "'"
                sDesFam = objFunciones.Vinculo("SubFamilias", "strDescripcion", "strCdSubFamilia", sCodAnt, NumTipoDato.Texto, NumTipoDato.Texto, "")
                sMsgLog = sMsgLog & "Cambio del Código de SubFamilia: " & sCodAnt & " " & sDesFam & " por " & sCod & vbCrLf
            End If
        Else
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText) <> "" Then
                sCodAnt = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
                sCod = objFunciones.Vinculo("SubFamilias", "strCdSubFamilia", "strDescripcion", SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sCod <> sCodAnt Then
                    SqlCampos = SqlCampos & ",strCodSubFamilia='" & sCod & "'"
                    sDesFam = objFunciones.Vinculo("SubFamilias", "strDescripcion", "strCdSubFamilia", sCodAnt, NumTipoDato.Texto, NumTipoDato.Texto, "")
                    sMsgLog = sMsgLog & "Cambio del Código de SubFamilia: " & sCodAnt & " " & sDesFam & " por " & sCod & " " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText) & vbCrLf
                End If
            End If
        End If

        ' EAN and specifications are text fields, so their values are wrapped in quotes in the SET
        ' list.
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "strEan", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",strEan='" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) & "'"
                sMsgLog = sMsgLog & "Cambio del Campo EAN: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "strCG", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",strCG='" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) & "'"
                sMsgLog = sMsgLog & "Cambio del Campo Especificaciones: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) & vbCrLf
            End If
        End If
        ' The numeric fields are appended unquoted after PuntosXComas. The comparison is on text:
        ' a displayed "12.50" and a stored "12.5" count as different, so the field is written
        ' again with the same number.
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numAnchura", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numAnchura=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Ancho: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numAltura", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numAltura=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Largo: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numProfundo", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numProfundo=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Profundo: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numPeso", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numPeso=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Peso: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numTarifaCoste", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numTarifaCoste=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo P. Tarifa Prove: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numDtoTarifaCoste", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numDtoTarifaCoste=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Dto. Prove: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numCoste=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Dto. Prove: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText) & vbCrLf
            End If
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText) <> "" Then
            sCodAnt = objFunciones.Vinculo("Articulos", "numTarifa1", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText) <> sCodAnt Then
                SqlCampos = SqlCampos & ",numTarifa1=" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText, False)
                sMsgLog = sMsgLog & "Cambio del Campo Dto. Prove: " & sCodAnt & " por " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText) & vbCrLf
            End If
        End If

        ' Replace with a count of 1 drops only the first comma. Example: ",strEan='X',numPeso=2"
        ' becomes "strEan='X',numPeso=2".
        If Microsoft.VisualBasic.Left(SqlCampos, 1) = "," Then SqlCampos = Replace(SqlCampos, ",", "", , 1)
        ' The own reference is passed separately as the value for @p0 in the WHERE clause, and the
        ' statement runs only when at least one field changed.
        If SqlCampos <> "" Then objFunciones.ExecuteSql("UPDATE Articulos SET " & SqlCampos & " WHERE strReferencia=@p0", sReferencia)

        ' The change log is recorded only when an UPDATE was issued.
        If SqlCampos <> "" Then
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ARTICULOS", sReferencia, sMsgLog)
        End If

        ' Green-yellow marks an updated row, and DarAlta uses yellow for a new one. The mark goes
        ' on column A when references come from column A, otherwise on column B. Any old comment
        ' is cleared, then a new one holds the resolved own reference.
        If Not chkNoUsarComposicion.Checked Then
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).FillColor = Color.GreenYellow
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).ClearComments()
            SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Comments.Add(SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Cells(nRow, 0), "Referencia Propia", sReferencia)
        Else
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).FillColor = Color.GreenYellow
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).ClearComments()
            SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Comments.Add(SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Cells(nRow, 1), "Referencia Propia", sReferencia)
        End If
    End Sub

    ''' <summary>
    ''' Builds the new article's reference, gathers column names and values side by side in two
    ''' strings and runs one INSERT. It then registers the article in the chosen warehouse, colours
    ''' the row yellow and logs the creation.
    ''' </summary>
    Private Sub DarAlta(nRow As Integer)
        Dim sRefPro As String   'Ref. Proveedor
        Dim sReferencia As String
        Dim SqlCampos1 As String
        Dim SqlCampos2 As String
        Dim sMsgLog As String
        Dim sCodFam As String

        'Hay que sacar la Siguiente referencia.
        If chkNoUsarComposicion.Checked Then
            sReferencia = txtInicio.Text + txtSeparador.Text + objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText) + txtFinal.Text
        Else
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText) <> "" Then
                sReferencia = objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)
            End If
        End If

        sMsgLog = "REFERENCIA CREADA CON EL IMPORTADOR DE TARIFAS DE PROVEEDOR" & vbCrLf & "FECHA: " & Now & vbCrLf

        ' The clean-up runs in a fixed order: spaces first, then each of the four user-given
        ' substrings. Continuing the example, removing spaces turns "PR-A 12" into "PR-A12", and a
        ' txtEli1 of "-" then gives "PRA12".
        If chkEliminarEspacios.Checked Then
            sReferencia = Replace(sReferencia, " ", "")
        End If

        If txtEli1.Text <> "" Then sReferencia = Replace(sReferencia, txtEli1.Text, "")
        If txtEli2.Text <> "" Then sReferencia = Replace(sReferencia, txtEli2.Text, "")
        If txtEli3.Text <> "" Then sReferencia = Replace(sReferencia, txtEli3.Text, "")
        If txtEli4.Text <> "" Then sReferencia = Replace(sReferencia, txtEli4.Text, "")
        ' If the clean-up leaves nothing, the row gets no insert, colour or log.
        If sReferencia = "" Then Exit Sub

        ' The reference goes in as the @p0 parameter; every other value is written into the
        ' statement text.
        SqlCampos1 = "strReferencia"
        SqlCampos2 = "@p0"

        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",strRefProve"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText) & "'"
            sMsgLog = sMsgLog & "Referencia Proveedor: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText) & vbCrLf
        End If

        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",strDescripcion"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) & "'"
            sMsgLog = sMsgLog & "Descripción: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText) & vbCrLf
        End If

        ' With chkUsarFam, every new article gets the panel's family code. Otherwise the
        ' description in column D is converted to a code through Familias; a blank cell leaves the
        ' column out of the INSERT.
        If chkUsarFam.Checked Then
            sCodFam = slueFamilias.EditValue
            SqlCampos1 = SqlCampos1 & ",strCodFamilia"
            SqlCampos2 = SqlCampos2 & ",'" & sCodFam & "'"
            sMsgLog = sMsgLog & "Familia: " & objFunciones.CaracterNoValido(slueFamilias.EditValue) & vbCrLf
        Else
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText) <> "" Then
                sCodFam = objFunciones.Vinculo("Familias", "strCdFamilia", "strDescripcion", SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText, NumTipoDato.Texto, NumTipoDato.Texto, "")
                SqlCampos1 = SqlCampos1 & ",strCodFamilia"
                SqlCampos2 = SqlCampos2 & ",'" & sCodFam & "'"
                sMsgLog = sMsgLog & "Familia: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText) & vbCrLf
            End If
        End If
        ' Reused for the subfamily so a family code does not carry over when column E is blank.
        sCodFam = ""
        If chkUsarFam.Checked Then
            sCodFam = slueSubFamilias.EditValue
            SqlCampos1 = SqlCampos1 & ",strCodSubFamilia"
            SqlCampos2 = SqlCampos2 & ",'" & sCodFam & "'"
            sMsgLog = sMsgLog & "Familia: " & objFunciones.CaracterNoValido(slueSubFamilias.EditValue) & vbCrLf
        Else
            If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText) <> "" Then
                sCodFam = objFunciones.Vinculo("SubFamilias", "strCdSubFamilia", "strDescripcion", SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText, NumTipoDato.Texto, NumTipoDato.Texto, "")
                SqlCampos1 = SqlCampos1 & ",strCodSubFamilia"
                SqlCampos2 = SqlCampos2 & ",'" & sCodFam & "'"
                sMsgLog = sMsgLog & "SubFamilia: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText) & vbCrLf
            End If
        End If

        ' Only non-empty cells add a column, so a blank cell leaves that column to whatever
        ' default the table has.
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",strEan"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) & "'"
            sMsgLog = sMsgLog & "EAN: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 5).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",strCG"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) & "'"
            sMsgLog = sMsgLog & "Especificaciuones: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 6).DisplayText) & vbCrLf
        End If
        ' Here the numeric values from PuntosXComas are written quoted, unlike in Actualizar's SET
        ' list.
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numAnchura"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "Ancho: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 7).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numAltura"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "Largo: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 8).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numProfundo"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "Profundo: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 9).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numPeso"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "Peso: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 10).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numTarifaCoste"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "P. Tarifa Prove: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 11).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numDtoTarifaCoste"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "Dto. Prove: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 12).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numCoste"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "P. Coste: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 13).DisplayText) & vbCrLf
        End If
        If objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText) <> "" Then
            SqlCampos1 = SqlCampos1 & ",numTarifa1"
            SqlCampos2 = SqlCampos2 & ",'" & objFunciones.PuntosXComas(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText, False) & "'"
            sMsgLog = sMsgLog & "PVP: " & objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 14).DisplayText) & vbCrLf
        End If

        ' Warehouse, VAT type and supplier come from the option lookups, so they are the same for
        ' every row of a run. They are appended raw, without quotes.
        SqlCampos1 = SqlCampos1 & ",numCdAlmacen"
        SqlCampos2 = SqlCampos2 & "," & slueAlmacen.EditValue
        sMsgLog = sMsgLog & "Almacen: " & slueAlmacen.Text & vbCrLf

        SqlCampos1 = SqlCampos1 & ",numCdTipoIva"
        SqlCampos2 = SqlCampos2 & "," & slueTipoIva.EditValue
        sMsgLog = sMsgLog & "Tipo de I.V.A.: " & slueTipoIva.Text & vbCrLf

        SqlCampos1 = SqlCampos1 & ",numCdProveedor"
        SqlCampos2 = SqlCampos2 & "," & slueProveedor.EditValue
        sMsgLog = sMsgLog & "Proveedor: " & slueProveedor.Text & vbCrLf

        ' The supplier is also stored as the manufacturer.
        SqlCampos1 = SqlCampos1 & ",numCdFabricante"
        SqlCampos2 = SqlCampos2 & "," & slueProveedor.EditValue
        sMsgLog = sMsgLog & "Fabricante: " & slueProveedor.Text & vbCrLf

        ' These five flags are set to 1 on every article created here.
        SqlCampos1 = SqlCampos1 & ",bolCompraVenta"
        SqlCampos2 = SqlCampos2 & "," & 1

        SqlCampos1 = SqlCampos1 & ",bNoControlDispo"
        SqlCampos2 = SqlCampos2 & "," & 1

        SqlCampos1 = SqlCampos1 & ",bolNoAplicarCoef"
        SqlCampos2 = SqlCampos2 & "," & 1

        SqlCampos1 = SqlCampos1 & ",bolNoPasarOrdenCarga"
        SqlCampos2 = SqlCampos2 & "," & 1

        SqlCampos1 = SqlCampos1 & ",bolCoeficientePorUno"
        SqlCampos2 = SqlCampos2 & "," & 1

        If Microsoft.VisualBasic.Left(SqlCampos2, 1) = "," Then SqlCampos2 = Replace(SqlCampos2, ",", "", , 1)
        If Microsoft.VisualBasic.Left(SqlCampos1, 1) = "," Then SqlCampos2 = Replace(SqlCampos1, ",", "", , 1)

        ' sReferencia is passed as the argument for the @p0 placeholder, which is the first value
        ' in the list.
        objFunciones.ExecuteSql("INSERT INTO Articulos (" & SqlCampos1 & ") VALUES (" & SqlCampos2 & ")", sReferencia)

        ' The warehouse entry uses the cleaned text of column A or the composed reference,
        ' matching the branch used to build sReferencia. The cell is coloured yellow and given a
        ' comment with that reference.
        If Not chkNoUsarComposicion.Checked Then
            objFunciones.AltaAlmacen(slueAlmacen.EditValue, objFunciones.CaracterNoValido(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).FillColor = Color.Yellow
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).ClearComments()
            SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Comments.Add(SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Cells(nRow, 0), "Referencia Propia", sReferencia)
        Else
            objFunciones.AltaAlmacen(slueAlmacen.EditValue, sReferencia)
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).FillColor = Color.Yellow
            SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).ClearComments()
            SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Comments.Add(SpreadsheetControl1.Document.Worksheets.ActiveWorksheet.Cells(nRow, 1), "Referencia Propia", sReferencia)
        End If

        If SqlCampos2 <> "" Then
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ARTICULOS", sReferencia, sMsgLog)
        End If
    End Sub

    ''' <summary>
    ''' Paints header row 0 gold while drawing. This changes only what is on screen, not the cell
    ''' formatting in the document.
    ''' </summary>
    Private Sub SpreadsheetControl1_CustomDrawCellBackground(ByVal sender As Object, ByVal e As CustomDrawCellBackgroundEventArgs) Handles SpreadsheetControl1.CustomDrawCellBackground
        If e.Cell.RowIndex = 0 Then
            e.BackColor = Color.Gold
        End If
    End Sub

    Private Sub chkNoUsarComposicion_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoUsarComposicion.CheckedChanged

    End Sub
End Class
