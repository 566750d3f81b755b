''' <summary>
''' Lets a user keep the special discounts and prices (table DtosEspeciales) for one numCodigo and
''' sTipo, where each row gives a discount percentage, a special price or both to either one article
''' reference or one subfamily. sTipo is read here but never assigned, so it has to be set before
''' CargarRejilla is called with the code; CargarRejilla then fills the grid, and each later add,
''' grid edit or Delete goes straight to the database. Adding checks for a duplicate, inserts, logs
''' a change incident and reloads the grid. Every incident uses the key "DESCUENTOS ESPECIALES"
''' &amp; sTipo &amp; numCodigo, which cmdIncidencias reads back.
''' </summary>
Public Class frmDtoPrecioEspecial

    ''' <summary>
    ''' Code whose rows are shown. CargarRejilla sets it, and the duplicate check, insert and
    ''' incident key all reuse it.
    ''' </summary>
    Public numCodigo As Long
    ''' <summary>
    ''' Together with numCodigo this splits DtosEspeciales into separate lists, and it is part of
    ''' every WHERE and of the incident key.
    ''' </summary>
    Public sTipo As String
    ''' <summary>
    ''' Display text of the cell being edited, captured in CellValueChanging and written as the
    ''' "old" value in the CellValueChanged log.
    ''' </summary>
    Dim sAntiguoValor As String
    ''' <summary>
    ''' When True, the next CellValueChanged is consumed without saving and the flag goes back to
    ''' False.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Prepares the lookups and the grid's search and colouring only; rows are loaded by
    ''' CargarRejilla.
    ''' </summary>
    Private Sub frmDtoPrecioEspecial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call objFunciones.InicializaForm(Me, "Articulos")
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        objSlueGrid.CargarReferenciasCustom(slueRefView, slueRef)
        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscar, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
    End Sub

    Public Sub CargarRejilla(ByVal nCodigo As Long)

        Dim strConsulta As String
        Dim DiseñoGrid As Funciones.DiseñoGrid = Nothing
        numCodigo = nCodigo

        ' strSubFamilia is selected a second time under the alias sDescriSF so that the layout can
        ' give it a second column with its own field name.
        strConsulta = "SELECT numID, numCodigo, strCondicion, strSubFamilia, strReferencia, numDtoReal, numPrecio, sTipo, strUdesMedida, strDescripcion, strSubFamilia AS sDescriSF " &
                      "FROM DtosEspeciales DtosEspeciales " &
                      "WHERE DtosEspeciales.numCodigo=" & nCodigo & " AND DtosEspeciales.sTipo='" & sTipo & "'" &
                      "ORDER BY DtosEspeciales.strReferencia ASC"

        ' Each entry gives caption, field name, width and display format, in that order.
        DiseñoGrid.sDatosGridView = {{"U / M", "strUdesMedida", "80", "Entero"},
                                    {"numID", "numID", "40", "Entero"},
                                    {"Referencia", "strReferencia", "120", "Texto"},
                                    {"Descripcion", "strDescripcion", "400", "Texto"},
                                    {"Precio", "numPrecio", "95", "Precio"},
                                    {"% Dto", "numDtoReal", "95", "Porcentaje"},
                                    {"SubFamilia", "sDescriSF", "120", "Texto"},
                                    {"Descripción", "strSubFamilia", "400", "Texto"}}

        ' Builds the columns from the layout above, runs strConsulta and binds the result to the
        ' grid.
        GridDetalles.DataSource() = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "Descuentos y Precios Especiales", DiseñoGrid.sDatosGridView, "Descuentos y Precios Especiales", "DtosEspeciales", strConsulta, False, False, False, False, False, Nothing)

        ' numID stays in the data but hidden, because the Delete and cell-edit handlers use it to
        ' find the database row.
        GridDetallesView.Columns("numID").Visible = False

        strConsulta = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias " &
                      "ORDER BY strCdSubFamilia "

        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, GridDetallesView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strSubFamilia", False, False, False, "", "", 0, False, Nothing)

        ' Only price and discount are switched on for editing here; any committed edit is saved at
        ' once by CellValueChanged.
        GridDetallesView.OptionsBehavior.Editable = True
        GridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDtoReal").OptionsColumn.AllowEdit = True

        ' A code with no stored rows hides the grid and its search box; the next load that finds
        ' rows shows them again.
        If GridDetallesView.RowCount > 0 Then
            GridDetalles.Visible = True
            scBuscar.Visible = True
        Else
            GridDetalles.Visible = False
            scBuscar.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Zero in both numeric fields is what btnAceptar treats as "no price or discount given".
    ''' </summary>
    Private Sub LimpiarCampos()
        slueRef.Text = ""
        txtDescripcion.Text = ""
        slueSubFamilias.Text = ""
        txtDescriSF.Text = ""
        txtPorDto.EditValue = 0.0
        txtPrecio.EditValue = 0.0
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Call LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Checks that a reference or subfamily was chosen and that the price or discount is non-zero,
    ''' then inserts one row unless the same target already exists for this code and type.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        Dim strConsulta, strCampos, strCondicion, strCodArticulo As String
        Dim numID As Long
        Dim strTexto As String
        Dim dtConsulta As DataTable
        Dim Registro As DataRow

        If slueRef.Text = "" And slueSubFamilias.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia ó SubFamilia", False, False, False, "", "")
            slueSubFamilias.ShowPopup()
        ElseIf txtPorDto.EditValue = 0 And txtPrecio.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Precio ó Descuento", False, False, False, "", "")
            txtPorDto.Focus()
        Else
            ' A reference takes precedence when both fields hold text, although the close-up
            ' handlers normally clear the other field.
            If slueRef.Text = "" Then
                strTexto = "Añadir SubFamilia: " & slueSubFamilias.Text & " " & txtDescriSF.Text & vbNewLine
            Else
                strTexto = "Añadir Referencia: " & slueRef.Text & " " & txtDescripcion.Text & vbNewLine
            End If

            ' Only non-zero values go into the log text: a discount of 10 with price 0 adds just "
            ' % Descuento: 10".
            If txtPorDto.EditValue <> 0 Then
                strTexto = strTexto & " % Descuento: " & txtPorDto.EditValue
            End If

            If txtPrecio.EditValue <> 0 Then
                strTexto = strTexto & " Precio Especial: " & txtPrecio.EditValue
            End If

            ' The duplicate check is limited to the current numCodigo and sTipo, with quotes
            ' doubled inside the literal.
            If slueRef.Text = "" Then
                ' Verificar si ya existe una subFamilia
                strConsulta = "SELECT * FROM DtosEspeciales WHERE strSubFamilia='" & Replace(slueSubFamilias.Text, "'", "''") & "'" &
                              " AND numCodigo=" & numCodigo & " AND sTipo='" & sTipo & "'"
            Else
                ' Verificar si ya existe una referencia
                strConsulta = "SELECT * FROM DtosEspeciales WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "'" &
                              " AND numCodigo=" & numCodigo & " AND sTipo='" & sTipo & "'"

            End If

            dtConsulta = objFunciones.LlenarDataTable(strConsulta)

            ' Only a count of exactly one is reported as existing; any other count goes on to the
            ' insert.
            If dtConsulta.Rows.Count = 1 Then
                Registro = dtConsulta.Rows(0)
                ' Referencia ó SubFamilia ya existe
                If slueRef.Text <> "" Then
                    objMsgBoxVoz.Show("La Referencia ya existe", False, False, False, "", "")
                Else
                    objMsgBoxVoz.Show("La SubFamilia ya existe", False, False, False, "", "")
                End If
            Else

                ' Buscar el ultimo contador en el Documento
                numID = objFunciones.ContadorPorMaximo("DtosEspeciales", "numID")

                ' Insertar Articulos
                strCampos = "numID"
                ' Field names and values are built in two parallel lists, each step appending to
                ' both in the same order so that INSERT pairs them by position.
                strCondicion = numID

                ' Añadir los campos necesarios
                ' nNumCodigo
                strCampos = strCampos & ",numCodigo"
                strCondicion = strCondicion & "," & numCodigo

                ' strSubFamilia
                strCampos = strCampos & ",strSubFamilia"
                ' Subfamily and reference are both written, so a row stores whatever text the
                ' unused field holds beside the one chosen.
                strCondicion = strCondicion & ",'" & Replace(objFunciones.QuitarNulo(slueSubFamilias.EditValue), "'", "''") & "'"

                ' strReferencia
                strCampos = strCampos & ",strReferencia"
                strCondicion = strCondicion & ",'" & Replace(objFunciones.QuitarNulo(slueRef.Text), "'", "''") & "'"

                ' strDescripcion
                strCampos = strCampos & ",strDescripcion"
                strCondicion = strCondicion & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

                ' NumDtoReal
                strCampos = strCampos & ",numDtoReal"
                ' Both numeric fields are stored even when zero, so a row can carry a price with
                ' discount 0 or the reverse.
                strCondicion = strCondicion & ",'" & objFunciones.PuntosXComas(txtPorDto.EditValue, False) & "'"

                ' numPrecio
                strCampos = strCampos & ",numPrecio"
                strCondicion = strCondicion & ",'" & objFunciones.PuntosXComas(txtPrecio.EditValue, False) & "'"

                ' Only reference rows get a unit of measure, read from Articulos by reference;
                ' subfamily rows leave the column out of the INSERT.
                If slueRef.Text <> "" Then
                    ' sUnidad
                    strCampos = strCampos & ",strUdesMedida"
                    strCodArticulo = objFunciones.Vinculo("Articulos", "strUdesMedida", "strReferencia", slueRef.Text, Funciones.NumTipoDato.Caracter, Funciones.NumTipoDato.Caracter, "")
                    strCondicion = strCondicion & ",'" & strCodArticulo & "'"
                End If

                ' sTipo
                strCampos = strCampos & ",sTipo"
                strCondicion = strCondicion & ",'" & sTipo & "'"

                strConsulta = "INSERT INTO DtosEspeciales (" & strCampos & ") VALUES (" & strCondicion & ")"

                objFunciones.ExecuteSql(strConsulta)

                ' The log text built above is stored under the same key that cmdIncidencias later
                ' lists.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, numCodigo, strTexto)

                ' Reloading shows the new row with its numID, which later edits and deletes need,
                ' and makes the grid visible if it was empty.
                CargarRejilla(numCodigo)

                Call LimpiarCampos()
                ' Lets the cleared fields and the reloaded grid repaint before the reference popup
                ' opens for the next entry.
                Application.DoEvents()
                slueRef.ShowPopup()

            End If

        End If

    End Sub

    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp
        ' Choosing a reference copies its description and clears the subfamily, so btnAceptar sees
        ' only one target; focus moves to the price.
        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueSubFamilias.Text = ""
        txtDescriSF.Text = ""
        txtPrecio.Focus()
    End Sub

    Private Sub slueSubFamilias_Popup(sender As Object, e As EventArgs) Handles slueSubFamilias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubFamilias_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSubFamilias.QueryCloseUp
        ' Mirror of the reference close-up: the subfamily's description is copied and the
        ' reference is cleared.
        txtDescriSF.Text = objFunciones.QuitarNulo(slueViewSubFamilias.GetFocusedRowCellValue("strDescripcion"))
        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtPrecio.Focus()
    End Sub

    ''' <summary>
    ''' On Delete with at least one row and a Yes answer, logs the focused row, deletes it by numID
    ''' and removes it from the view.
    ''' </summary>
    Private Sub GridDetallesView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDetallesView.KeyDown
        Dim bResult As MsgBoxResult, strConsulta As String
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then Exit Sub
            bResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro seleccionado?", False, True, False, "", "")
            If bResult <> vbYes Then Exit Sub
            ' The log is written before the delete while the focused row still holds its
            ' reference, subfamily, price and discount.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, numCodigo,
            "Referencia Eliminada: " & vbNewLine & GridDetallesView.GetFocusedRowCellValue("strReferencia") & " " & GridDetallesView.GetFocusedRowCellValue("strDescripcion") & vbNewLine &
            "    SubFamilia:  " & GridDetallesView.GetFocusedRowCellValue("strSubFamilia") & vbNewLine &
            "    Precio :  " & GridDetallesView.GetFocusedRowCellValue("numPrecio") & "    % Dto: " & GridDetallesView.GetFocusedRowCellValue("numDtoReal"))
            strConsulta = "DELETE FROM DtosEspeciales WHERE numID=" & GridDetallesView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(strConsulta)
            ' The database row is already gone; this only takes it out of the grid without
            ' reloading.
            GridDetallesView.DeleteSelectedRows()
            GridDetallesView.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' Writes a committed cell value into the column of the same field name for that row's numID
    ''' and sTipo, then logs the change.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged

        Dim strConsulta, strActualizacion, strDatosAnteriores As String, ValorAnterior As Object = ""
        Dim dtConsulta As DataTable
        Dim Registro As DataRow

        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        If e.Column.FieldName <> "numImporte" Then

            strConsulta = "SELECT " & e.Column.FieldName & " FROM DtosEspeciales  WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & sTipo & "' "
            dtConsulta = objFunciones.LlenarDataTable(strConsulta)

            If dtConsulta.Rows.Count = 1 Then
                Registro = dtConsulta.Rows(0)
                ValorAnterior = Registro(e.Column.FieldName)
            End If

            ' The column's data type decides the SQL form: text and dates are quoted after
            ' CaracterNoValido, numbers pass through PuntosXComas without quotes, and booleans
            ' become CLng values, True giving -1 and False 0.
            Select Case e.Column.ColumnType
                Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                    strActualizacion = "UPDATE DtosEspeciales SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & sTipo & "'"
                Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                    strActualizacion = "UPDATE DtosEspeciales SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & sTipo & "'"
                Case Type.GetType("System.Boolean")
                    strActualizacion = "UPDATE DtosEspeciales SET " & e.Column.FieldName & "=" & CStr(CLng(e.Value)) & " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & sTipo & "'"
            End Select

            objFunciones.ExecuteSql(strActualizacion)

            ' Log line with reference, column caption, old text and new display text, for example
            ' "Precio 12.50 por 11.00".
            strDatosAnteriores = "Cambios: " & GridDetallesView.GetRowCellValue(e.RowHandle, "strReferencia") & vbNewLine & e.Column.Caption & " " & sAntiguoValor & " por " & GridDetallesView.GetFocusedDisplayText()
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, numCodigo, strDatosAnteriores)

        End If

    End Sub

    ''' <summary>
    ''' Runs while a cell is being edited, before CellValueChanged, and saves the focused cell's
    ''' display text as the old value for the log.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText()
        Try
            ' Lookup editors commit at once by sending Enter; a column without a ColumnEdit raises
            ' an exception here, which is ignored.
            If GridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
        Catch ex As Exception
            ' Error controlado y tratado
        End Try

        ' Date and boolean cells are also committed with Enter, so their change is saved without
        ' leaving the cell.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    Private Sub cmdIncidencias_Click(sender As Object, e As EventArgs) Handles cmdIncidencias.Click
        ' Lists the incidents logged by the add, edit and delete handlers under the same key.
        objAuxiliares.MostrarIncidenciasDoc(numCodigo, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, "Incidencias", "", False)
    End Sub

End Class
