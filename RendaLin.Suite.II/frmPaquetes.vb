' Manages the contents of a package: picking a package loads its lines into grdPaquetes through
' CargarPaquete, and picking a group decides whether a new line comes from a reference lookup
' (sTipo "Artículos") or from an operator lookup. The QueryCloseUp handlers of those two lookups
' fill the description and price. cmdAceptar then inserts the line into Paquetes_Contenido and
' rebuilds the grid. Cells edited in the grid are written back one by one in CellValueChanged, and
' the Delete key removes rows. The form-level flags carry state between handlers: the technician
' of the chosen operator, whether the grid has been built yet, and whether a cell change raised by
' the code itself must be skipped.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu

Public Class frmPaquetes
    ''' <summary>
    ''' Technician code of the operator last picked in slueOperarios_QueryCloseUp. It is written
    ''' only into non-Artículos inserts and is reset to 0 after every insert.
    ''' </summary>
    Private numCdTecnico As Integer
    ''' <summary>
    ''' False until CargarPaquete runs for the first time. It is passed to CrearColumnasGrid and
    ''' makes the footer get switched on only on that first build.
    ''' </summary>
    Private bPrimera As Boolean
    ''' <summary>
    ''' Set just before the code itself changes a cell, so the CellValueChanged event that change
    ''' raises is ignored exactly once.
    ''' </summary>
    Private bNoPasar As Boolean
    ''' <summary>
    ''' False from Load onward. It becomes True only when cmdSeleccionar closes the form with a
    ''' package chosen, so the calling code can read it after the form is gone.
    ''' </summary>
    Public bSeleccionar As Boolean
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Only the four lookups are filled here. The package grid stays empty until a package is
    ''' picked in sluePaquetes.
    ''' </summary>
    Private Sub frmPaquetes_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarPaquetes(sluePaquetesView, sluePaquetes)
        objSlueGrid.CargarPaquetesGrupos(slueGruposView, slueGrupos)
        objSlueGrid.CargarReferencias(slueRefPermaneceView, slueRefPermanece, "")
        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios, 0, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(grdPaquetesView, False)
        objBuscarGrid.InicializaControlBuscar(grdPaquetes, grdPaquetesView, Me.Name, scBuscar, False)

        bSeleccionar = False

    End Sub

    ''' <summary>
    ''' After the auxiliary dialog for Paquetes_Cab closes, the package lookup is reloaded so that
    ''' changes made there show up.
    ''' </summary>
    Private Sub cmdBuscarPaquetes_Click(sender As Object, e As EventArgs) Handles cmdBuscarPaquetes.Click

        Dim frmAuxiliar As New Auxiliares.frmAuxiliar

        frmAuxiliar.sTabla = "Paquetes_Cab"
        frmAuxiliar.ShowDialog()

        objSlueGrid.CargarPaquetes(sluePaquetesView, sluePaquetes)

    End Sub

    ''' <summary>
    ''' Same pattern as cmdBuscarPaquetes, using the Paquetes_Grupos table and the group lookup.
    ''' </summary>
    Private Sub cmdBuscarGrupo_Click(sender As Object, e As EventArgs) Handles cmdBuscarGrupo.Click

        Dim frmAuxiliar As New Auxiliares.frmAuxiliar

        frmAuxiliar.sTabla = "Paquetes_Grupos"
        frmAuxiliar.ShowDialog()

        objSlueGrid.CargarPaquetesGrupos(slueGruposView, slueGrupos)

    End Sub

    ''' <summary>
    ''' Runs as the operator dropdown closes. It finds the focused operator row by numCodigo, reads
    ''' that operator from the database and fills the description and daily price. If no row is
    ''' found it returns early, leaving the fields and the focus unchanged.
    ''' </summary>
    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueOperarios.QueryCloseUp

        Dim oFila As Object
        Dim sSql, sTecnico As String
        Dim dtDatos As DataTable

        oFila = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo"))

        If oFila Is Nothing Then Exit Sub

        ' The first column of the lookup row is used as the operator's numCodigo.
        sSql = "SELECT numCdTecnico, numPrecioDia, numDietas, strNombre, strApellidos FROM Operarios WHERE numCodigo=" & DirectCast(oFila, DataRowView).Row.ItemArray(0)
        dtDatos = objFunciones.LlenarDataTable(sSql)

        If dtDatos.Rows.Count > 0 Then

            With dtDatos.Rows(0)
                ' Stored on the form so cmdAceptar can write it into the numCdTecnico column of
                ' the new line.
                numCdTecnico = objFunciones.QuitarNuloN(.Item("numCdTecnico"))
                sTecnico = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", .Item("numCdTecnico"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

                ' The description has the form "name surname - technician description".
                txtDescripcion.Text = .Item("strNombre") & " " & .Item("strApellidos") & " - " & sTecnico
                txtPrecio.EditValue = .Item("numPrecioDia")

            End With

        End If

        ' A non-zero price means the line is ready, so focus jumps to Aceptar. A zero price leaves
        ' the user on the price field to type one.
        If txtPrecio.EditValue <> 0 Then
            cmdAceptar.Focus()
        Else
            txtPrecio.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Checks the package, then the group, then the description. The first check that fails shows a
    ''' message, opens or focuses that editor and exits without inserting anything. Column names and
    ''' values are built in two parallel strings that must stay in the same order.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim sSql, Atributos, Valores As String

        If sluePaquetes.Text = "" Then

            objMsgBoxVoz.Show("Seleccione un Paquete", False, False, False, "", "")
            sluePaquetes.ShowPopup()
            Exit Sub

        End If

        If slueGrupos.Text = "" Then

            objMsgBoxVoz.Show("Seleccione un Grupo", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Exit Sub

        End If

        If txtDescripcion.Text = "" Then

            objMsgBoxVoz.Show("Introduzca una Descripción", False, False, False, "", "")
            txtDescripcion.Focus()
            Exit Sub

        End If

        ' A zero quantity becomes 1 so that the line's amount is not zero.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        Atributos = "numId"
        ' numId comes from Contador for Paquetes_Contenido. Later updates and deletes in the grid
        ' use this key.
        Valores = CLng(objFunciones.Contador("Paquetes_Contenido", "A"))
        Atributos = Atributos & ",numCdPaquete"
        Valores = Valores & "," & objFunciones.PuntosXComas(sluePaquetes.EditValue, False)
        Atributos = Atributos & ",numCdGrupoPaquete"
        Valores = Valores & "," & objFunciones.CaracterNoValido(slueGrupos.EditValue)

        ' The focused group's sTipo decides where strRefCod comes from. Artículos uses the
        ' reference code; any other type uses the operator code and also stores numCdTecnico.
        If slueGruposView.GetFocusedRowCellValue("sTipo") = "Artículos" Then
            Atributos = Atributos & ",strRefCod"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(slueRefPermanece.EditValue) & "'"
        Else
            Atributos = Atributos & ",strRefCod"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(slueOperarios.EditValue) & "'"
            Atributos = Atributos & ",numCdTecnico"
            Valores = Valores & "," & numCdTecnico
        End If

        Atributos = Atributos & ",strDescripcion"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        Atributos = Atributos & ",numCantidad"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)
        Atributos = Atributos & ",numPrecio"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)
        Atributos = Atributos & ",numImporte"
        ' The amount is computed here from the editors. For example, quantity 3 at price 12.5
        ' stores 37.5.
        Valores = Valores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)
        Atributos = Atributos & ",sTipo"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(slueGruposView.GetFocusedRowCellValue("sTipo")) & "'"

        sSql = "INSERT INTO Paquetes_Contenido (" & Atributos & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(sSql)

        ' Rebuilding the grid shows the new line. The entry fields are then reset, and
        ' numCdTecnico is cleared so the next line cannot reuse a stale technician.
        CargarPaquete()

        txtPrecio.EditValue = 0
        txtDescripcion.Text = ""
        txtCantidad.EditValue = 1
        numCdTecnico = 0

        ' Reopens the same kind of lookup so several lines of one group can be entered one after
        ' another.
        If slueGruposView.GetFocusedRowCellValue("sTipo") = "Artículos" Then
            slueRefPermanece.ShowPopup()
        Else
            slueOperarios.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Shows the picker that matches the chosen group type. Operator lines have their quantity
    ''' fixed at 1 with the field locked, matching the grid rule in CellValueChanged.
    ''' </summary>
    Private Sub slueGrupos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueGrupos.Closed

        If slueGruposView.GetFocusedRowCellValue("sTipo") = "Artículos" Then
            slueOperarios.Visible = False
            slueRefPermanece.Visible = True
            txtCantidad.Enabled = True
            slueRefPermanece.ShowPopup()
        Else
            slueOperarios.Visible = True
            slueRefPermanece.Visible = False
            txtCantidad.EditValue = 1
            txtCantidad.Enabled = False

            slueOperarios.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Builds the grid for the selected package. Each row of sDatosGridView describes one column:
    ''' caption, field, width and data type. Callers only run it when sluePaquetes has a value.
    ''' </summary>
    Private Sub CargarPaquete()

        Dim tdDise As Funciones.DiseñoGrid
        Dim sSql As String

        sSql = "SELECT numId, numCdPaquete, numCdGrupoPaquete, strRefCod, strDescripcion, numPrecio, numCantidad, numImporte, sTipo FROM Paquetes_Contenido WHERE numCdPaquete=" & sluePaquetes.EditValue

        With tdDise
            ' Nine columns, four entries each.
            ReDim .sDatosGridView(8, 3)
            .sDatosGridView(0, 0) = "numId" : .sDatosGridView(0, 1) = "numId" : .sDatosGridView(0, 2) = "300" : .sDatosGridView(0, 3) = "Texto"
            .sDatosGridView(1, 0) = "Paquete" : .sDatosGridView(1, 1) = "numCdPaquete" : .sDatosGridView(1, 2) = "100" : .sDatosGridView(1, 3) = "Entero"
            .sDatosGridView(2, 0) = " " : .sDatosGridView(2, 1) = "numCdGrupoPaquete" : .sDatosGridView(2, 2) = "100" : .sDatosGridView(2, 3) = "Entero"
            .sDatosGridView(3, 0) = "Código" : .sDatosGridView(3, 1) = "strRefCod" : .sDatosGridView(3, 2) = "100" : .sDatosGridView(3, 3) = "Texto"
            .sDatosGridView(4, 0) = "Descripción" : .sDatosGridView(4, 1) = "strDescripcion" : .sDatosGridView(4, 2) = "500" : .sDatosGridView(4, 3) = "Texto"
            .sDatosGridView(5, 0) = "Cantidad" : .sDatosGridView(5, 1) = "numCantidad" : .sDatosGridView(5, 2) = "90" : .sDatosGridView(5, 3) = "Entero"
            .sDatosGridView(6, 0) = "Precio" : .sDatosGridView(6, 1) = "numPrecio" : .sDatosGridView(6, 2) = "90" : .sDatosGridView(6, 3) = "Precio"
            .sDatosGridView(7, 0) = "Importe" : .sDatosGridView(7, 1) = "numImporte" : .sDatosGridView(7, 2) = "90" : .sDatosGridView(7, 3) = "Precio"
            .sDatosGridView(8, 0) = "Tipo" : .sDatosGridView(8, 1) = "sTipo" : .sDatosGridView(8, 2) = "300" : .sDatosGridView(8, 3) = "Texto"

        End With

        grdPaquetes.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPaquetes, grdPaquetesView, "Listado de Paquetes", tdDise.sDatosGridView, "", "CRM_GastosEvento", sSql, False, bPrimera, False, False, False, Nothing)


        ' These columns stay in the data even when hidden. The handlers read numId for updates and
        ' deletes, and sTipo for the operator rules.
        grdPaquetesView.Columns("numId").Visible = False
        grdPaquetesView.Columns("numCdPaquete").Visible = False
        grdPaquetesView.Columns("numCdGrupoPaquete").Visible = False
        grdPaquetesView.Columns("sTipo").Visible = False


        If bPrimera = False Then
            grdPaquetesView.OptionsView.ShowFooter = True
        End If
        ' Cantidad and Precio are made editable explicitly. Edits to them go through
        ' CellValueChanged, which recalculates Importe.
        grdPaquetesView.OptionsBehavior.Editable = True

        grdPaquetesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        grdPaquetesView.Columns("numPrecio").OptionsColumn.AllowEdit = True

        sSql = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
        ' Shows the group column as a lookup over Paquetes_Grupos, displaying its description.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdPaquetesView, "numCdGrupoPaquete", "Código", 80, "strDescripcion", "Grupo", 150, "numCdGrupoPaquete", False, False, False, "", "", 0, 0, 0)

        ' Clearing first keeps repeated rebuilds from stacking duplicate total items in the
        ' footer.
        grdPaquetesView.Columns("numImporte").Summary.Clear()
        grdPaquetesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        ' Groups rows by package group and adds a sum of amounts to each group, with all groups
        ' expanded.
        objFunciones.CrearGrupoGRID(grdPaquetes, grdPaquetesView, "numCdGrupoPaquete", True, 1)

        objFunciones.CrearSumatorioGrupoGRID(grdPaquetes, grdPaquetesView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdPaquetesView.ExpandAllGroups()

        bPrimera = True

        ' A package with no lines hides both the grid and the search control.
        If grdPaquetesView.RowCount > 0 Then
            grdPaquetes.Visible = True
            scBuscar.Visible = True
        Else
            scBuscar.Visible = False
            grdPaquetes.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the entry panel for adding lines and keeps the grid in front of it.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click

        PanelAltas.Visible = True
        cmdModificar.Visible = False
        grdPaquetes.BringToFront()

    End Sub

    Private Sub cmdSalirAltas_Click(sender As Object, e As EventArgs) Handles cmdSalirAltas.Click

        PanelAltas.Visible = False
        cmdModificar.Visible = True

    End Sub

    ''' <summary>
    ''' A dropdown closed without a selection leaves the grid as it was.
    ''' </summary>
    Private Sub sluePaquetes_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles sluePaquetes.Closed

        If sluePaquetes.Text = "" Then Exit Sub

        CargarPaquete()
        cmdModificar.Visible = True

    End Sub

    ''' <summary>
    ''' For reference lines, the description and the numTarifa1 price come from the focused
    ''' reference row. The focus rule is the same as for operators.
    ''' </summary>
    Private Sub slueRefPermanece_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueRefPermanece.QueryCloseUp

        txtDescripcion.Text = slueRefPermaneceView.GetFocusedRowCellValue("strDescripcion")
        txtPrecio.EditValue = slueRefPermaneceView.GetFocusedRowCellValue("numTarifa1")

        If txtPrecio.EditValue <> 0 Then
            cmdAceptar.Focus()
        Else
            txtPrecio.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Delete asks for confirmation first. It removes the row from Paquetes_Contenido by numId,
    ''' then removes it from the view.
    ''' </summary>
    Private Sub grdPaquetesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPaquetesView.KeyDown

        If e.KeyCode = Keys.Delete Then

            If objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "") = vbNo Then Exit Sub

            objFunciones.ExecuteSql("DELETE FROM Paquetes_Contenido WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId"))

            grdPaquetesView.DeleteSelectedRows()
            grdPaquetesView.UpdateCurrentRow()

        End If

    End Sub

    ''' <summary>
    ''' Writes each edited cell back to Paquetes_Contenido by numId. The SQL form depends on the
    ''' column type: text and dates quoted, numbers unquoted, booleans as numbers.
    ''' </summary>
    Private Sub grdPaquetesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPaquetesView.CellValueChanged

        Dim sSql As String

        ' Consumes the one event raised by the code's own SetRowCellValue and clears the flag so
        ' the next real edit is processed.
        If bNoPasar = True Then
            bNoPasar = False
            Exit Sub
        End If

        If e.Column.Name = "colnumImporte" Then Exit Sub

        ' Cambiar Cantidad en Operarios
        If e.Column.Name = "colnumCantidad" And grdPaquetesView.GetFocusedRowCellValue("sTipo") = "Operarios" Then
            bNoPasar = True
            grdPaquetesView.SetRowCellValue(e.RowHandle, "numCantidad", 1)
            Exit Sub

        End If

        Select Case e.Column.ColumnType

            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE Paquetes_Contenido" &
                    " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) &
                    "' WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")

            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSql = "UPDATE Paquetes_Contenido" &
                    " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) &
                    " WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")

            Case Type.GetType("System.Boolean")
                sSql = "UPDATE Paquetes_Contenido" &
                        " SET " & e.Column.FieldName & "=" & CLng(e.Value) &
                        " WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")
        End Select

        objFunciones.ExecuteSql(sSql)

        ' A change to quantity or price recomputes the amount both in the database and in the grid
        ' cell. For example, 2 at 15 gives 30.
        If e.Column.Name = "colnumCantidad" Or e.Column.Name = "colnumPrecio" Then
            sSql = "UPDATE Paquetes_Contenido SET numImporte=numCantidad*numPrecio WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(sSql)

            grdPaquetesView.SetRowCellValue(e.RowHandle, "numImporte", grdPaquetesView.GetFocusedRowCellValue("numCantidad") * grdPaquetesView.GetFocusedRowCellValue("numPrecio"))
            grdPaquetesView.MovePrev()
        End If

    End Sub

    ''' <summary>
    ''' While the auto-filter row is off, it sends Enter for lookup editors and for date and boolean
    ''' columns. This commits the value at once, so CellValueChanged saves it. Columns with no
    ''' ColumnEdit throw in the lookup check, and the exception is caught and ignored.
    ''' </summary>
    Private Sub grdPaquetesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPaquetesView.CellValueChanging

        If grdPaquetesView.OptionsView.ShowAutoFilterRow = False Then

            Try
                If grdPaquetesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' For operator lines the quantity is always 1, so its text is hidden by painting it in the
    ''' background colour.
    ''' </summary>
    Private Sub grdPaquetesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdPaquetesView.RowCellStyle
        If e.Column.FieldName = "numCantidad" Then
            If grdPaquetesView.GetRowCellValue(e.RowHandle, "sTipo") = "Operarios" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' A package must be chosen. bSeleccionar is set before Close so the caller can tell the form
    ''' ended with a selection.
    ''' </summary>
    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click
        If sluePaquetes.Text = "" Then

            objMsgBoxVoz.Show("Seleccione un Paquete de Productos", False, False, False, "", "")
            sluePaquetes.ShowPopup()
            Exit Sub

        End If

        bSeleccionar = True

        Me.Close()

    End Sub

End Class
