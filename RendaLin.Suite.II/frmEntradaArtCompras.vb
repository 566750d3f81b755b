' Registers purchased units of an article reference in a warehouse. On load, it either adds the
' quantity to the reference's existing stock-counted barcode row, or inserts one Articulos_Ean row
' per unit and then raises the per-warehouse Almacen table. Inserted rows are flagged
' bRecienCreada and shown in the grid, where each needs a manufacturer serial number; edits are
' written straight back to the database. Closing is blocked while any serial is empty; once
' closed, the serials are joined into sSeries and the recent flag is cleared. Cancel deletes the
' flagged rows, reverses the stock increase and sets bCancelar so both closing handlers skip their
' work.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports SW = System.Windows.Forms

Public Class frmEntradaArtCompras
    ''' <summary>
    ''' Serial numbers of the grid rows joined with '#', appended on FormClosed for the caller to
    ''' read, e.g. "A1#A2#A3".
    ''' </summary>
    Public sSeries As String
    ''' <summary>
    ''' Set only by cmdCancelar_Click before closing; when True, FormClosing skips serial validation
    ''' and FormClosed skips collecting serials and clearing bRecienCreada.
    ''' </summary>
    Public bCancelar As Boolean
    Private Sub frmEntradaArtCompras_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call modInicio.objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdReferenciasView, False)
        Call objSlueGrid.CargarAlmacen(Me.slueViewAlmacen, Me.slueAlmacen, "")
        ' CrearEan runs during Load and reads lblRef, txtCantidad, txtPrecio, dtFecha, chkVenta
        ' and slueAlmacen, so these must already hold the entry's values when the form loads; it
        ' may also close the form before it is shown.
        Call CrearEan()
    End Sub

    Private Sub frmEntradaArtCompras_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Fills the grid with this reference's rows in the selected warehouse that are both sale
    ''' barcodes and still flagged as recently created, highest barcode first.
    ''' </summary>
    Private Sub CargarEan()
        Dim datosGridView As DiseñoGrid
        Dim sSql As String
        Dim dTabla As DataTable
        Dim dsDatos As New DataSet

        sSql = "SELECT numID, strReferencia, strEan, strNumSerieFabrica, " _
        & " strObservaciones " _
        & " FROM Articulos_Ean " _
        & " WHERE strReferencia='" & Me.lblRef.Text & "'" _
        & " AND numCdAlmacen=" & Me.slueAlmacen.EditValue _
        & " AND bEanVenta=1 AND bRecienCreada=1" _
        & " ORDER BY strEan DESC"

        With datosGridView
            ' Each of the five rows describes one column as caption, field name, width and editor
            ' type, in that order; CrearColumnasGrid takes the array with the query and returns
            ' the grid's data source.
            ReDim .sDatosGridView(4, 3)
            .sDatosGridView(0, 0) = "Referencia" : .sDatosGridView(0, 1) = "strReferencia" : .sDatosGridView(0, 2) = "100" : .sDatosGridView(0, 3) = "Texto"
            .sDatosGridView(1, 0) = "Código Barras" : .sDatosGridView(1, 1) = "strEan" : .sDatosGridView(1, 2) = "120" : .sDatosGridView(1, 3) = "Memo"
            .sDatosGridView(2, 0) = "Nº Serie Fabricante" : .sDatosGridView(2, 1) = "strNumSerieFabrica" : .sDatosGridView(2, 2) = "150" : .sDatosGridView(2, 3) = "Texto"
            .sDatosGridView(3, 0) = "ID" : .sDatosGridView(3, 1) = "numID" : .sDatosGridView(3, 2) = "210" : .sDatosGridView(3, 3) = "Entero"
            .sDatosGridView(4, 0) = "Observaciones" : .sDatosGridView(4, 1) = "strObservaciones" : .sDatosGridView(4, 2) = "310" : .sDatosGridView(4, 3) = "Memo"
        End With

        Me.grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdReferencias,
            Me.grdReferenciasView,
            "Referencias",
            datosGridView.sDatosGridView,
            "Listado de Referencias",
            "Articulos_Ean",
            sSql,
            False,
            False,
            False,
            False,
            False,
            Nothing)

        Me.grdReferenciasView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never

        ' numID stays in the grid although hidden, because CellValueChanged reads it to target its
        ' UPDATE.
        Me.grdReferenciasView.Columns("numID").Visible = False
        Me.grdReferenciasView.Columns("strReferencia").Visible = False
        Me.grdReferenciasView.Columns("strNumSerieFabrica").OptionsColumn.AllowEdit = True
        Me.grdReferenciasView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        Me.grdReferenciasView.OptionsBehavior.Editable = True
    End Sub

    Private Sub CrearEan()
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim dTabla As DataTable
        Dim dtRow As DataRow
        Dim nDatosRow As Integer
        Dim nIdEan As String
        Dim sCodBarras As String
        Dim lNumID As Long
        Dim nContador As Integer
        Dim sCodFamilia As String
        Dim sCodSubFamilia As String
        Dim lCodBarras As Long
        Dim dStock As Single
        Dim bControlStock As Boolean
        Dim sEan As String

        ' Counts existing barcodes per combination of bolConfirCantLaser, reference and
        ' description; a single group with the flag set means the reference is tracked as one
        ' stock-counted barcode.
        sSql = "SELECT DISTINCT bolConfirCantLaser, strReferencia, strDescripcion,"
        sSql = sSql & " COUNT(strEan) AS nEans FROM Articulos_Ean"
        sSql = sSql & " WHERE strReferencia='" & Me.lblRef.Text & "'"
        sSql = sSql & " AND numCdAlmacen=" & Me.slueAlmacen.EditValue
        sSql = sSql & " GROUP BY bolConfirCantLaser,"
        sSql = sSql & " strReferencia, strDescripcion"

        dTabla = objFunciones.LlenarDataTable(sSql)
        If dTabla.Rows.Count = 1 Then
            dtRow = dTabla.Rows.Item(0)
            ' Stock-counted reference: no rows are inserted; the quantity is added to the
            ' warehouse table and to numStock of the reference's barcode row, and the form closes
            ' without showing the grid.
            If dtRow("bolConfirCantLaser") = True Then
                sSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue & " SET numStock=numStock+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False)
                sSql = sSql & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False)
                sSql = sSql & ") WHERE IdArticulo='" & Me.lblRef.Text & "'"
                Call objFunciones.ExecuteSql(sSql)

                sSql = "SELECT strEan FROM Articulos_Ean"
                sSql = sSql & " WHERE strReferencia='" & Me.lblRef.Text & "'"
                sSql = sSql & " AND numCdAlmacen=" & Me.slueAlmacen.EditValue
                dTabla = objFunciones.LlenarDataTable(sSql)
                If dTabla.Rows.Count = 1 Then
                    dtRow = dTabla.Rows.Item(0)
                    sEan = dtRow("strEan")
                End If
                sSql = "UPDATE Articulos_Ean" _
                & " SET numStock=numStock+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False) & ")" _
                & " WHERE strEan='" & sEan & "'  "
                Call objFunciones.ExecuteSql(sSql)
                Me.Close()
                Exit Sub
            End If
        End If

        ' Reached when the reference is not stock-counted or has several or no groups; the first
        ' group's count seeds the serial suffix, and with no rows nContador stays 0, so suffixes
        ' start at 1.
        If dTabla.Rows.Count > 0 Then
            dtRow = dTabla.Rows.Item(0)
            nContador = dtRow("nEans")
        End If

        ' bControlStock comes from Articulos, not from existing barcode rows, so it chooses the
        ' insert path even for a reference that has no barcodes yet.
        bControlStock = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", Me.lblRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "")

        sCodFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", Me.lblRef.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        sCodSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", Me.lblRef.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")

        ' One row per unit purchased. Example: nContador 3, quantity 2, reference R1, family F and
        ' subfamily S give strNumSerie values R1-F-S-/4 and R1-F-S-/5.
        For nDatosRow = 1 To Me.txtCantidad.EditValue
            sCampos = "numID"
            ' The new numID from Contador also determines the barcode and RFID tag below.
            lNumID = objFunciones.Contador("Articulos_Ean", "A")
            sValores = lNumID
            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & Me.lblRef.Text & "'"
            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(CStr(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", Me.lblRef.Text, NumTipoDato.Texto, NumTipoDato.Texto, ""))) & "'"
            sCampos = sCampos & ",strNumSerie"
            sValores = sValores & ",'" & Me.lblRef.Text & "-" & sCodFamilia & "-" & sCodSubFamilia & "-" & "/" & nContador + nDatosRow & "'"
            sCampos = sCampos & ",strCodFamilia"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(sCodFamilia) & "'"
            sCampos = sCampos & ",strCodSubFamilia"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(sCodSubFamilia) & "'"
            sCampos = sCampos & ",strEan"
            ' Addition binds tighter than &, so the sum is computed first: numID 125 yields strEan
            ' 8400000000125 and sTagRfid 840000000012500000000000.
            lCodBarras = 8400000000000
            sValores = sValores & ",'" & lCodBarras + lNumID & "'"
            sCampos = sCampos & ",sTagRfid"
            sValores = sValores & ",'" & lCodBarras + lNumID & "00000000000'"
            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & Me.slueAlmacen.EditValue
            sCampos = sCampos & ",bLibre"
            sValores = sValores & ",1"
            sCampos = sCampos & ",bEanVenta"
            If Me.chkVenta.Checked = True Then
                sValores = sValores + ",1"
            Else
                sValores = sValores + ",0"
            End If
            sCampos = sCampos & ",fFechaInventario"
            sValores = sValores & ",'" & Format(Me.dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaCompra"
            sValores = sValores & ",'" & Format(Me.dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",numCoste"
            sValores = sValores & "," & objFunciones.PuntosXComas(Me.txtPrecio.EditValue, False)
            ' bRecienCreada=1 marks the row as part of this entry: CargarEan shows only such rows,
            ' Cancel deletes them and FormClosed clears the flag.
            sCampos = sCampos & ",bRecienCreada"
            sValores = sValores & ",1"
            ' For a stock-counted reference a single row carries the whole quantity in numStock,
            ' and the loop exits after that first insert.
            If bControlStock = True Then
                sCampos = sCampos & ",bolConfirCantLaser"
                sValores = sValores & ",1"
                sCampos = sCampos & ",numStock"
                sValores = sValores & "," & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False)
            End If
            sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sValores & ")"
            Call objFunciones.ExecuteSql(sSql)
            If bControlStock = True Then
                Exit For
            End If
        Next
        ' Runs once after the loop, raising warehouse stock and available barcodes by the full
        ' quantity whichever insert path was taken.
        sSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue & " SET numStock=numStock+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False)
        sSql = sSql & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False)
        sSql = sSql & ") WHERE IdArticulo='" & Me.lblRef.Text & "'"
        Call objFunciones.ExecuteSql(sSql)
        ' Stock-counted entries need no serial numbers, so the form closes instead of loading the
        ' grid.
        If bControlStock = True Then
            Me.Close()
            Exit Sub
        End If
        Call CargarEan()
    End Sub

    Private Sub grdReferenciasView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdReferenciasView.CellValueChanged
        Dim sSql As String
        Dim dt As DataTable
        Dim dtRow As DataRow
        Dim sSerieNueva As String

        ' Only string and date columns are saved; numeric edits fall through without touching the
        ' database.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                ' The duplicate query runs for any string or date column, but its result only
                ' matters when the edited column is strNumSerieFabrica; it matches rows of the
                ' reference in every warehouse.
                sSql = "SELECT strNumSerieFabrica FROM Articulos_Ean" _
                & " WHERE strReferencia = '" & Me.lblRef.Text _
                & "' AND strNumSerieFabrica = '" & objFunciones.CaracterNoValido(e.Value) & "'"
                dt = objFunciones.LlenarDataTable(sSql)
                If e.Column.FieldName = "strNumSerieFabrica" AndAlso dt.Rows.Count > 0 Then
                    dtRow = dt.Rows(0)
                    objMsgBoxVoz.Show("El Número de Serie " & e.Value & " ya existe, Introduzca otro", False, False, False, "", "")
                    ' Clearing the cell leaves an empty serial, which FormClosing then counts as
                    ' missing.
                    Me.grdReferenciasView.SetRowCellValue(e.RowHandle, "strNumSerieFabrica", "")
                    Exit Sub
                End If
                ' The column's field name becomes the SET target, and the hidden numID of the
                ' edited row selects the record.
                sSql = "UPDATE Articulos_Ean SET " _
                        & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) _
                        & "' WHERE numID =" & Me.grdReferenciasView.GetRowCellValue(e.RowHandle, "numID")

                Call objFunciones.ExecuteSql(sSql)
            Case Type.GetType("System.Double")
            Case Type.GetType("System.Int32")
            Case Else
        End Select
    End Sub

    Private Sub frmEntradaArtCompras_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim nDatosRow As Integer
        Dim sSql As String
        Dim sSeparador As String

        If Me.bCancelar = True Then Exit Sub
        ' sSeparador starts as Nothing, so the first serial gets no leading '#'.
        For nDatosRow = 0 To Me.grdReferenciasView.RowCount - 1
            Me.sSeries = Me.sSeries & sSeparador & objFunciones.QuitarNulo(Me.grdReferenciasView.GetRowCellValue(nDatosRow, "strNumSerieFabrica"))
            sSeparador = "#"
        Next
        ' Clears the recent flag for every row of the reference in all warehouses, so later
        ' CargarEan calls and Cancel no longer see these rows.
        sSql = "UPDATE Articulos_Ean SET bRecienCreada=0 WHERE strReferencia='" & Me.lblRef.Text & "'"
        Call objFunciones.ExecuteSql(sSql)
    End Sub

    Private Sub frmEntradaArtCompras_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim nDatosRow As Integer
        Dim nErrores As Integer

        If Me.bCancelar = True Then Exit Sub
        ' Each row without a manufacturer serial cancels the close and is counted for the message;
        ' when CrearEan closes the form itself, CargarEan has not filled the grid, so nothing
        ' blocks.
        For nDatosRow = 0 To Me.grdReferenciasView.RowCount - 1
            If objFunciones.QuitarNulo(Me.grdReferenciasView.GetRowCellValue(nDatosRow, "strNumSerieFabrica")) = "" Then
                e.Cancel = True
                nErrores = nErrores + 1
            End If
        Next
        If e.Cancel = True Then
            objMsgBoxVoz.Show("Faltan " & nErrores & " Número/s de Serie por Introducir", False, False, False, "", "")
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Dim sSql As String
        Dim lCodBarras As Long

        ' Removes every recently created row of the reference regardless of warehouse, then
        ' subtracts the quantity that CrearEan added to the warehouse table.
        sSql = "DELETE FROM Articulos_Ean WHERE strReferencia='" & Me.lblRef.Text & "' AND bRecienCreada=1"
        Call objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue & " SET numStock=numStock-(" & Me.txtCantidad.EditValue
        sSql = sSql & "), nDisponibleEans=nDisponibleEans-(" & Me.txtCantidad.EditValue
        sSql = sSql & ") WHERE IdArticulo='" & Me.lblRef.Text & "'"
        Call objFunciones.ExecuteSql(sSql)
        ' Set before Close so FormClosing lets the form close despite empty serials and FormClosed
        ' appends nothing to sSeries.
        Me.bCancelar = True
        Me.Close()
    End Sub
End Class
