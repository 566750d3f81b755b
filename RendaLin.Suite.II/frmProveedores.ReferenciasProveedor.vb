' Shows and edits the references linked to the supplier in txtCodigo. CargarRefProve loads the
' supplier's Proveedores_Ref rows into an editable banded grid, with an Articulos lookup on the
' linked-reference column. grdRefProveView_CellValueChanged writes each edited cell straight back
' to the table by numID, so there is no separate save step. The rest of the code opens the
' evaluation and pending-balance forms for the current supplier, runs every supplier through load,
' edit and validate, and switches the accounting-account field between editable and locked.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.Compression
Imports DevExpress.XtraEditors

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CargarRefProve()

        ' Holds the column design that CrearColumnasGrid reads: one row per column with caption,
        ' field name, width and data type.
        Dim oDiseno As Funciones.DiseñoGrid
        ' Only rows whose supplier code matches the value now in txtCodigo are loaded.
        Dim sSql As String = "SELECT numID, numCdProveedor, strReferenciaVin, strDescripcion, numCantidad, strRefProve FROM Proveedores_Ref WHERE numCdProveedor=" & txtCodigo.EditValue

        ' numID is listed so the grid carries it. It is hidden below, and the cell-change handler
        ' reads it to find the database row.
        oDiseno.sDatosGridView = New String(,) {{"Referencia Vinculada", "strReferenciaVin", "150", "Texto"},
                                                {"Referencia Proveedor", "strRefProve", "150", "Texto"},
                                                {"Descripción", "strDescripcion", "700", "Texto"},
                                                {"Cantidad", "numCantidad", "95", "Entero"},
                                                {"numID", "numID", "95", "Entero"}}

        grdRefProve.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRefProve, grdRefProveView, "Listado de Referencias del Proveedor", oDiseno.sDatosGridView, "Listado de Referencias del Proveedor " & txtNombre.Text, "Proveedores_Ref", sSql, False, False, False, False, False, Nothing)

        With grdRefProveView
            ' The column stays in the data source. grdRefProveView_CellValueChanged reads numID
            ' for its WHERE clause.
            .Columns("numID").Visible = False

            ' The alignment takes effect only while UseTextOptions is True, so each alignment is
            ' paired with that flag.
            .Columns("numCantidad").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            .Columns("numCantidad").AppearanceHeader.Options.UseTextOptions = True
            .Columns("numCantidad").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            .Columns("numCantidad").AppearanceCell.Options.UseTextOptions = True
            ' Edits are allowed so that CellValueChanged fires, and that handler saves each change
            ' at once.
            .OptionsBehavior.Editable = True
            .Columns("strReferenciaVin").OptionsColumn.AllowEdit = True
            .Columns("strRefProve").OptionsColumn.AllowEdit = True
            .Columns("strDescripcion").OptionsColumn.AllowEdit = True
            .Columns("numCantidad").OptionsColumn.AllowEdit = True
        End With

        sSql = "SELECT strReferencia, strDescripcion FROM Articulos"
        ' Puts a search lookup over Articulos on the strReferenciaVin column. The stored value is
        ' strReferencia, and the description is shown beside it.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdRefProveView, "strReferencia", "Referencia", 80, "strDescripcion", "Descripción", 150, "strReferenciaVin", False, False, False, "", "", 0, False, Nothing)

    End Sub

    ''' <summary>
    ''' Resets the reference entry controls: the texts become empty and the quantity becomes zero.
    ''' </summary>
    Private Sub BorrarRefProv()

        slueRef.Text = ""
        txtRefProv.Text = ""
        txtDescriRefProv.Text = ""
        txtCantidadRefProv.EditValue = 0

    End Sub

    ''' <summary>
    ''' The edited column's FieldName becomes the SET target, and the numID of the edited row
    ''' selects the record.
    ''' </summary>
    Private Sub grdRefProveView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRefProveView.CellValueChanged

        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sSql As String

        ' String and DateTime values are quoted after passing through CaracterNoValido. Single,
        ' Decimal and Int32 values go unquoted after PuntosXComas. For example, setting
        ' strRefProve to AB on row numID 17 yields SET strRefProve='AB' WHERE numID =17, if
        ' CaracterNoValido leaves AB as it is.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE Proveedores_Ref SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSql = "UPDATE Proveedores_Ref SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(sSql)

    End Sub

    Private Sub nbEvaluacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEvaluacion.ElementClick

        ' The evaluation form opens modally, with the code and name of the supplier now shown.
        Dim objForm As New frmEvaluacionProAltas

        objForm.nCod = txtCodigo.Text
        objForm.sNombre = txtNombre.Text
        objForm.ShowDialog()

    End Sub

    Private Sub nbSaldoPend_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSaldoPend.ElementClick

        ' The supplier's name and code are set on frmSaldoProveedores before DoShow is called.
        Dim objForm As New frmSaldoProveedores

        objForm.lblProve.Text = txtNombre.Text
        objForm.nCdProve = txtCodigo.EditValue
        objForm.DoShow()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Dim Los As DataTable
        Dim Lo As DataRow

        ' Takes every supplier with a code above zero, in code order. The query text goes in the
        ' shared lSql field.
        lSql = "SELECT * from Proveedores where numcdproveedor>0 ORDER BY numCdProveedor"
        Los = objFunciones.LlenarDataTable(lSql)
        If Los.Rows.Count > 0 Then
            For Each Lo In Los.Rows
                ' Each supplier code goes into the shared sItemBuscarKeyDown before
                ' CargarDocumento runs. DoEvents lets pending UI messages run before Editar and
                ' Validar are called in that order.
                Funciones.clsFunciones.sItemBuscarKeyDown = Lo("numCdProveedor")
                CargarDocumento()
                Application.DoEvents()
                Editar()
                Validar()
            Next
        End If

    End Sub

    Private Sub chkCuentaEditable_CheckedChanged(sender As Object, e As EventArgs) Handles chkCuentaEditable.CheckedChanged

        ' Enabled and ReadOnly change together, so the account field can be edited only while the
        ' box is checked.
        If chkCuentaEditable.Checked = True Then
            txtCtaContable.Enabled = True
            txtCtaContable.ReadOnly = False
        Else
            txtCtaContable.Enabled = False
            txtCtaContable.ReadOnly = True
        End If

    End Sub
End Class
