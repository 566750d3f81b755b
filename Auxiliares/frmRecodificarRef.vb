' Loads a spreadsheet that pairs old and new article codes, renames each code across the database
' tables that hold it, and writes each row's outcome into column F. On load, the empty sheet gets
' the expected header in row 0, and handlers keep that row from being changed and colour it.
' Opening a file reveals the rename and save actions. Renaming checks the first worksheet's
' header, then looks up both codes of every data row in Articulos and calls RecodificarReferencia
' only when the old code exists and the new one does not. Saving writes the whole workbook,
' results included, to a fixed path.
Imports Funciones
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports System.Data.SqlClient


Public Class frmRecodificarRef
    ''' <summary>
    ''' While True, cmbBox_EditValueChanged returns at once, so a change in the editor is not copied
    ''' into the active cell.
    ''' </summary>
    Private isInitialLoading As Boolean = False
    Private activeCell As Cell

    ''' <summary>
    ''' Applies only to row 0: a header cell whose text is "Incidencia" is painted red, and every
    ''' other row-0 cell, including empty ones past column F, is painted gold. Other rows keep their
    ''' normal background.
    ''' </summary>
    Private Sub SpreadsheetControl1_CustomDrawCellBackground(ByVal sender As System.Object, ByVal e As DevExpress.XtraSpreadsheet.CustomDrawCellBackgroundEventArgs)
        If e.Cell.RowIndex = 0 Then
            If e.Cell.DisplayText = "Incidencia" Then
                e.BackColor = Color.Red
            Else
                e.BackColor = Color.Gold
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the header row once, when the form opens. The bNew argument is not read by
    ''' CrearDocumento.
    ''' </summary>
    Private Sub frmRecodificarRef_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CrearDocumento(False)
    End Sub
    ''' <summary>
    ''' Passes the popup event unchanged to the shared helper objFunciones.sluePopupIntro.
    ''' </summary>
    Private Sub slue_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Writes the six header texts into row 0 of the active sheet, A to F, and attaches the three
    ''' handlers that protect and colour that row. Rows are addressed from 0, so Cells(0, 5) is F1,
    ''' the column where aceRecodificar_Click writes each row's result. A file loaded later replaces
    ''' these cells, but the handlers stay attached to the control.
    ''' </summary>
    Private Sub CrearDocumento(ByVal bNew As Boolean)
        SpreadsheetControl1.ActiveWorksheet.Name = "Articulos"

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 0).Value = "Referencia Original"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 0).ColumnWidth = 400

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 1).Value = "Referencia Nueva"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 1).ColumnWidth = 400

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 2).Value = "Código Familia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 2).ColumnWidth = 400

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).Value = "Código Subfamilia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 3).ColumnWidth = 400

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).Value = "Descripción"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 4).ColumnWidth = 1000

        SpreadsheetControl1.ActiveWorksheet.Cells(0, 5).Value = "Incidencia"
        SpreadsheetControl1.ActiveWorksheet.Cells(0, 5).ColumnWidth = 800

        ' The handlers are attached here rather than declared with Handles, so they are active
        ' only after CrearDocumento has run.
        AddHandler Me.SpreadsheetControl1.CellBeginEdit, AddressOf Me.spreadsheetControl1_CellBeginEdit
        AddHandler Me.SpreadsheetControl1.CustomDrawCellBackground, AddressOf Me.SpreadsheetControl1_CustomDrawCellBackground
        AddHandler Me.SpreadsheetControl1.CellValueChanged, AddressOf Me.SpreadsheetControl1_CellValueChanged

    End Sub
    ''' <summary>
    ''' Copies the sender editor's EditValue, as text, into the spreadsheet's active cell, unless
    ''' isInitialLoading is set.
    ''' </summary>
    Private Sub cmbBox_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If isInitialLoading Then Return
        SpreadsheetControl1.ActiveCell.Value = TryCast(sender, DevExpress.XtraEditors.BaseEdit).EditValue.ToString()
    End Sub
    ''' <summary>
    ''' Cancels in-place editing for any cell in row 0, so the header text that aceRecodificar_Click
    ''' compares cannot be typed over.
    ''' </summary>
    Private Sub spreadsheetControl1_CellBeginEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraSpreadsheet.SpreadsheetCellCancelEventArgs)
        If e.RowIndex = 0 Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Puts back the previous value of any row-0 cell whose value changes. This covers changes that
    ''' do not start the in-place editor stopped by spreadsheetControl1_CellBeginEdit.
    ''' </summary>
    Private Sub SpreadsheetControl1_CellValueChanged(sender As Object, e As SpreadsheetCellEventArgs)
        If e.RowIndex = 0 Then
            e.Cell.Value = e.OldValue
        End If
    End Sub
    ''' <summary>
    ''' Doubles every apostrophe so the text can sit inside a quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil, which the server reads back as O'Neil.
    ''' </summary>
    Private Function SqlTexto(ByVal sValor As String) As String
        Return Replace(sValor, "'", "''")
    End Function
    ''' <summary>
    ''' Renames the reference in row nRow across every table below. Columns are read by position: A
    ''' is the old code, B the new code, C the family, D the subfamily and E the description. Data
    ''' comes from the active worksheet, so the caller's checks apply to the same row only while
    ''' that sheet is the first one. Statements are sent one at a time in one transaction: if any
    ''' fails, the row's changes are rolled back and False is returned.
    ''' </summary>
    Private Function RecodificarReferencia(ByVal nRow As Integer) As Boolean
        Dim sSql As String
        ' Takes a snapshot of the shared SQL error counter before any statement runs. The outcome
        ' is decided only by comparing the counter with this value at the end.
        Dim nErrores As Integer = clsFunciones.ErroresSql
        objFunciones.ExecuteSql("BEGIN TRANSACTION")

        ' Articulos is the only table that also takes the family and subfamily codes from columns
        ' C and D. The other tables take at most the new code and the description.
        sSql = "UPDATE Articulos SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
             & "', strCodFamilia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 2).DisplayText)) _
             & "', strCodSubFamilia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 3).DisplayText)) _
             & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ArticulosImagen SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE AliasRef SET sReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE sReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT numCdAlmacen FROM Almacenes"
        ' Each warehouse has its own stock table, named "Almacen" followed by its numCdAlmacen.
        ' For example, a row with numCdAlmacen 3 gives the table Almacen3, whose idArticulo column
        ' holds the code. With no rows in Almacenes, no warehouse table is touched.
        Dim dtAlmacenes As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtAlmacenes.Rows.Count > 0 Then
            For Each dr As DataRow In dtAlmacenes.Rows
                sSql = "UPDATE Almacen" & dr("numCdAlmacen") & " SET idArticulo='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE idArticulo='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If


        ' In the supplier and customer document tables, strRefFabricante receives the old code
        ' from column A, so each line keeps a record of the code it had before the rename.
        sSql = "UPDATE ConPreProveedores SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConPedProveedores SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbProveedores SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConFacProveedores SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConPedClientes SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbClientes SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConFacClientes SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConPreClientes SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConPreClientes_Versiones SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strRefFabricante='" & SqlTexto(objFunciones.QuitarNulo(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText))) _
         & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE DtosEspeciales SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "',strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        ' Lotes is updated twice, once by strReferencia and once by strLote. Rows whose lot code
        ' equals the old code also get the new code as lot code and the description from column E
        ' as strDescriLote.
        sSql = "UPDATE Lotes SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) _
         & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Lotes SET strLote='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "',strDescriLote='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strLote='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE OrdenReparacion SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbClientes_Dev SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Alma_Regula SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText)) & "'"
        objFunciones.ExecuteSql(sSql)

        ' From here on, the WHERE values are the raw column A text without the QuitarNulo call
        ' used above.
        sSql = "UPDATE Articulos_Ean SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Arti_Prove SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ArticulosImagen SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbClientes_Seg SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE OrdenesCargaEAN SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ArticulosAgrupacionEanDetail SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ClientesArticulos SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbClientes_Pendientes_Dev SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbProveedores_Dev SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ConAlbProveedores_Seg SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE ControlDisponibles SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE CRM_Material SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Disponibilidad_Incid SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Lotes_Eans_Relacion SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE MaterialPedido_tmp SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Operarios_Material SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Repre_Muestras SET strReferencia='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 1).DisplayText)) & "' ,strDescripcion='" & SqlTexto(objFunciones.QuitarNulo(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 4).DisplayText)) & "' WHERE strReferencia='" & SqlTexto(SpreadsheetControl1.ActiveWorksheet.Cells(nRow, 0).DisplayText) & "'"
        objFunciones.ExecuteSql(sSql)

        ' bCorrecto is True only if the error counter still equals nErrores. For example, if the
        ' counter was 5 and one UPDATE raised it to 6, the transaction is rolled back and the
        ' function returns False, whatever the ROLLBACK call itself returns. When bCorrecto is
        ' True, the result is whatever the COMMIT call returns.
        Dim bCorrecto As Boolean = clsFunciones.ErroresSql = nErrores
        Return objFunciones.ExecuteSql(If(bCorrecto, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION")) AndAlso bCorrecto
    End Function
    ''' <summary>
    ''' Lets the user pick an .xlsx file and loads it into the control, replacing the sheet that
    ''' CrearDocumento built. The rename and save actions become visible only after a successful
    ''' load.
    ''' </summary>
    Private Sub aceAbrir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles aceAbrir.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx"
        openFileDialog1.FilterIndex = 2
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        openFileDialog1.RestoreDirectory = True


        ' Cancelling the dialog leaves the sheet and the visible actions as they were.
        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Try
                SpreadsheetControl1.LoadDocument(openFileDialog1.FileName)
                PanelOpciones.Visible = True
                aceRecodificar.Visible = True
                aceGuardar.Visible = True
            Catch Ex As Exception
                MessageBox.Show("No se puede leer el archivo del disco. Error original: " & Ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Checks the header of the first worksheet, then handles each data row in turn and writes a
    ''' result text in column F. The document is changed only by those result texts, and the
    ''' database is changed only by RecodificarReferencia.
    ''' </summary>
    Private Sub aceRecodificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles aceRecodificar.Click
        Dim objWorkBook As IWorkbook = SpreadsheetControl1.Document
        ' The first worksheet is processed, and it is made active before any row is renamed.
        Dim objWorksheet As Worksheet = objWorkBook.Worksheets(0)
        ' The used range is taken before any result is written, so the added column F values do
        ' not change the row count used by the loop.
        Dim rg As CellRange = objWorksheet.GetUsedRange()
        Dim nRes As MsgBoxResult, sCabecera As String

        ' Nothing happens unless the answer is Yes. The next message only informs the user and
        ' does not stop the process.
        nRes = objMsgBoxVoz.Show("¿Desea Recodificar las Referencias", False, True, False, "", "")

        If nRes = vbYes Then
            Dim sRef As String, sNewRef As String
            Dim j As Integer

            objMsgBoxVoz.Show("NO TOQUE NADA HASTA QUE TERMINE EL PROCESO", False, False, False, "", "")
            objWorkBook.Worksheets.ActiveWorksheet = objWorksheet

            If objWorksheet.Cells(0, 0).DisplayText = "Referencia Original" Then
                sCabecera = objWorksheet.Cells(0, 0).DisplayText
                ' Joins A1 to E1 with single spaces. On the sheet built by CrearDocumento, this
                ' gives "Referencia Original Referencia Nueva Código Familia Código Subfamilia
                ' Descripción". F1 is not part of the check, so the file passes whether or not it
                ' has the Incidencia header.
                For j = 1 To 4
                    sCabecera = sCabecera & " " & objWorksheet.Cells(0, j).DisplayText
                Next
                ' The joined header must match the expected text exactly. When A1 does not read
                ' "Referencia Original" the rows are not processed either.
                If sCabecera <> "Referencia Original Referencia Nueva Código Familia Código Subfamilia Descripción" Then
                    objMsgBoxVoz.Show("El Archivo en Excel no es correcto, las columnas no están en orden o no coinciden con el formato definido por la aplicación. Consulte con el supervisor o el proveedor de la aplicación.", False, False, False, "", "")
                    Exit Sub
                End If
            Else
                objMsgBoxVoz.Show("El Archivo en Excel no es correcto, las columnas no están en orden o no coinciden con el formato definido por la aplicación. Consulte con el supervisor o el proveedor de la aplicación.", False, False, False, "", "")
                Exit Sub
            End If

            ' Row 0 is the header, so data starts at j = 1. For example, a used range of 4 rows
            ' (the header plus three data rows) gives j = 1, 2, 3.
            For j = 1 To rg.RowCount - 1
                ' Looks up the old code from column A in Articulos.strReferencia. An empty result
                ' is reported as "No Existe la Referencia".
                sRef = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", objWorksheet.Cells(j, 0).DisplayText, NumTipoDato.tpCadena, NumTipoDato.tpCadena, "")
                sNewRef = objWorksheet.Cells(j, 1).DisplayText

                ' Column F gets one of five outcomes: old code missing, new code missing, reference
                ' renamed, rename failed and undone, or new code already in use.
                If sRef = "" Then
                    objWorksheet.Cells(j, 5).Value = "No Existe la Referencia"
                ElseIf sNewRef = "" Then
                    objWorksheet.Cells(j, 5).Value = "No se puede Recodificar, falta la Referencia Nueva"
                Else
                    ' The same lookup, now with the new code. Only an empty result, meaning the
                    ' new code is not yet in Articulos, leads to the rename. For example, old code
                    ' A1 found and new code B2 not found gives "Referencia Recodificada" if the
                    ' transaction commits.
                    sNewRef = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", objWorksheet.Cells(j, 1).DisplayText, NumTipoDato.tpCadena, NumTipoDato.tpCadena, "")
                    If sNewRef = "" Then
                        objWorksheet.Cells(j, 5).Value = If(RecodificarReferencia(j), "Referencia Recodificada", "No se puede Recodificar, error al actualizar la Referencia")
                        ' Processes pending window messages after each rename, so the result
                        ' written in column F shows while the loop is still running. User input is
                        ' also processed at this point.
                        Application.DoEvents()
                    Else
                        objWorksheet.Cells(j, 5).Value = "No se puede Recodificar, ya existe la Referencia"
                    End If
                End If

            Next
            ' This message is shown once the loop ends, whatever each row's column F says. The
            ' outcome of each row is read from column F.
            objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
        End If
    End Sub
    ''' <summary>
    ''' Creates C:\Temp if it is not there, then saves the whole workbook, including the results in
    ''' column F, under one fixed file name. Each save uses that same path.
    ''' </summary>
    Private Sub aceGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles aceGuardar.Click

        System.IO.Directory.CreateDirectory("C:\Temp")
        SpreadsheetControl1.SaveDocument("C:\Temp\Recodificar-Articulos.xlsx")
        objMsgBoxVoz.Show("Archivo Guardado en C:\Temp\Recodificar-Articulos.xlsx", False, False, False, "", "")
    End Sub


End Class
