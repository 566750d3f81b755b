' Domicilios de un cliente (DomEnvioClien) o de un proveedor (DomRecoProv): se editan en la rejilla
' y se guardan; Asignar pone el domicilio elegido en la ventana que la abrió.
Public Class frmDomicilios
    ''' <summary>
    ''' The caller sets these before showing the form: sNomTabla and nIdTabla name the address table
    ''' and its ID column, nCodigo is the owner code and nId the address to focus.
    ''' </summary>
    Public sNomTabla, nIdTabla, sTipoDocInciden, sNombreDelRegistro, sNombre, sFiltro, sEl_La As String
    Public nCodigo, nId As Long
    Public frmQueMeLlama As Object
    Private dtDomi As DataTable

    Private Sub frmDomicilios_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = sNombreDelRegistro & ": " & sNombre
        txtCodCliPro.Text = nCodigo & " - " & sNombre
        txtnId.EditValue = nId
        ' The owner column is taken from the Tag of txtCodCliPro, so the same form serves any
        ' table whose owner column name is stored there.
        dtDomi = TablaPar("SELECT * FROM " & sNomTabla & " WHERE " & CStr(txtCodCliPro.Tag) & "=@p0 ORDER BY " & nIdTabla, nCodigo)
        GridDomicilios.DataSource = dtDomi
        GridDomiciliosView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        ' Focuses the row whose ID equals nId; if none matches, focus stays where binding put it.
        For i As Integer = 0 To dtDomi.Rows.Count - 1
            If objFunciones.QuitarNuloN(dtDomi.Rows(i)(nIdTabla)) = nId Then GridDomiciliosView.FocusedRowHandle = GridDomiciliosView.GetRowHandle(i)
        Next
    End Sub

    Private Sub GridDomiciliosView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridDomiciliosView.FocusedRowChanged
        txtnId.EditValue = objFunciones.QuitarNuloN(GridDomiciliosView.GetFocusedRowCellValue(nIdTabla))
    End Sub

    Private Sub Guardar()
        ' Commits the cell being edited so its change shows in the row states read below.
        GridDomiciliosView.CloseEditor()
        GridDomiciliosView.UpdateCurrentRow()
        Dim sDueño As String = CStr(txtCodCliPro.Tag)
        ' The ID goes as @p0 and every other column as @p1 onward in table order, so columns ID,
        ' owner and street give VALUES (@p0, @p1, @p2).
        Dim aCols As List(Of String) = dtDomi.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).Where(Function(c) c <> nIdTabla).ToList()
        For Each r As DataRow In dtDomi.Rows.Cast(Of DataRow).ToList()
            Select Case r.RowState
                Case DataRowState.Deleted
                    ' A deleted row gives its ID only through the Original version.
                    EjecutarPar("DELETE FROM " & sNomTabla & " WHERE " & nIdTabla & "=@p0", r(nIdTabla, DataRowVersion.Original))
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sNomTabla), CStr(r(nIdTabla, DataRowVersion.Original)), "BAJA " & sNombreDelRegistro)
                Case DataRowState.Added
                    ' A new row gets the next ID and the owner code before its values are read for
                    ' the insert.
                    r(nIdTabla) = objFunciones.ContadorPorMaximo(sNomTabla, nIdTabla)
                    r(sDueño) = nCodigo
                    EjecutarPar("INSERT INTO " & sNomTabla & " (" & nIdTabla & ", " & String.Join(", ", aCols) & ") VALUES (@p0, " & String.Join(", ", aCols.Select(Function(c, i) "@p" & i + 1)) & ")",
                                {r(nIdTabla)}.Concat(aCols.Select(Function(c) r(c))).ToArray())
                Case DataRowState.Modified
                    EjecutarPar("UPDATE " & sNomTabla & " SET " & String.Join(", ", aCols.Select(Function(c, i) c & "=@p" & i + 1)) & " WHERE " & nIdTabla & "=@p0",
                                {r(nIdTabla)}.Concat(aCols.Select(Function(c) r(c))).ToArray())
            End Select
        Next
        ' Marks every row unchanged, so a second save does not send the same changes again.
        dtDomi.AcceptChanges()
        txtnId.EditValue = objFunciones.QuitarNuloN(GridDomiciliosView.GetFocusedRowCellValue(nIdTabla))
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnAsignar_Click(sender As Object, e As EventArgs) Handles btnAsignar.Click
        Guardar()
        Dim frm As Form = TryCast(frmQueMeLlama, Form)
        Dim aSlue() As Control = If(frm Is Nothing, New Control() {}, frm.Controls.Find("slueDomiEnvio", True))
        ' Nothing is assigned when the caller is not a form, has no slueDomiEnvio control, or no
        ' address is focused.
        If aSlue.Length > 0 AndAlso objFunciones.QuitarNuloN(txtnId.EditValue) <> 0 Then CType(aSlue(0), DevExpress.XtraEditors.BaseEdit).EditValue = CInt(txtnId.EditValue)
        Close()
    End Sub
End Class
