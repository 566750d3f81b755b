' Keeps the asset list for the year chosen in seAño. The entry panel checks its fields in order
' and builds an INSERT into Estrategia_Activos. It then reloads the grid and clears the panel by
' clicking the cancel button. Cell edits in the grid are written back one column at a time, by an
' UPDATE keyed on the hidden numID. The grid is rebuilt from seAño on each load and grouped by
' numCdGrupo, with a lookup that shows each group's description. The group dialog edits the same
' group table that feeds the entry lookup.
Imports Funciones
Imports Auxiliares
Imports Microsoft.Win32
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.Data.Linq.Helpers

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The checks form an ElseIf chain, so only the first missing field is reported and focused,
    ''' and the insert runs only when all six pass. Year, price and value must be non-zero; group,
    ''' description and location must be non-empty.
    ''' </summary>
    Private Sub cmdOKactivos_Click(sender As Object, e As EventArgs) Handles cmdOKactivos.Click

        Dim sSql, sCampos, sValores As String
        Dim Contador As Long


        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Año", False, False, False, "", "")
            seAño.Focus()
        ElseIf slueActivos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Grupo", False, False, False, "", "")
            slueActivos.ShowPopup()
        ElseIf txtDescriActivos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción", False, False, False, "", "")
            txtDescriActivos.Focus()

        ElseIf txtPrecompraActivos.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Precio de Compra", False, False, False, "", "")
            txtPrecompraActivos.Focus()

        ElseIf txtValorActivos.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Valor", False, False, False, "", "")
            txtValorActivos.Focus()

        ElseIf txtLocalizaActivos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Localización", False, False, False, "", "")
            txtLocalizaActivos.Focus()

        Else


            ' Field names and values are built as two parallel comma lists. Each sCampos append
            ' must be followed by its matching sValores append, or the values land in the wrong
            ' columns.
            sCampos = "numID"
            ' The value Contador returns for Estrategia_Activos becomes the new row's numID, the
            ' key that later grid edits update by.
            Contador = objFunciones.Contador("Estrategia_Activos", "A")
            sValores = Contador
            sCampos = sCampos & ",numAño"
            sValores = sValores & "," & seAño.EditValue
            sCampos = sCampos & ",numCdGrupo"
            sValores = sValores & "," & slueActivos.EditValue
            sCampos = sCampos & ",strDescripcion"
            ' Text values go through CaracterNoValido and are wrapped in single quotes; numeric
            ' values go through PuntosXComas unquoted.
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescriActivos.Text) & "'"
            sCampos = sCampos & ",numPreCompra"
            ' CSng narrows both amounts to Single before they are formatted.
            sValores = sValores & "," & objFunciones.PuntosXComas(CSng(txtPrecompraActivos.EditValue), False)
            sCampos = sCampos & ",numValor"
            sValores = sValores & "," & objFunciones.PuntosXComas(CSng(txtValorActivos.EditValue), False)
            sCampos = sCampos & ",strLocalizacion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtLocalizaActivos.Text) & "'"

            sSql = "INSERT INTO Estrategia_Activos (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

            CargarRejillaActivos()

            ' Reuses the cancel handler to clear description, amounts and location. Year and group
            ' stay set, so several assets of one group can be entered in a row.
            cmdCancelActivos.PerformClick()

            txtDescriActivos.Focus()

        End If


    End Sub


    ''' <summary>
    ''' Resets only the free-entry fields; seAño and slueActivos keep their values.
    ''' </summary>
    Private Sub cmdCancelActivos_Click(sender As Object, e As EventArgs) Handles cmdCancelActivos.Click
        txtPrecompraActivos.EditValue = 0.0
        txtValorActivos.EditValue = 0.0
        txtDescriActivos.Text = ""
        txtLocalizaActivos.Text = ""

    End Sub
    ''' <summary>
    ''' Each committed cell becomes a single-column UPDATE on the row whose hidden numID matches.
    ''' The column's .NET type picks the SQL shape. Strings and dates are quoted. Numbers pass
    ''' through QuitarNuloN, then PuntosXComas. Booleans go through CLng, which gives -1 for True
    ''' and 0 for False.
    ''' </summary>
    Private Sub grdActivosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdActivosView.CellValueChanged
        Dim sSql As String

        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE Estrategia_Activos Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdActivosView.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32"), System.Type.GetType("System.Double")
                sSql = "UPDATE Estrategia_Activos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numID =" & grdActivosView.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Boolean")
                sSql = "UPDATE Estrategia_Activos SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdActivosView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the year in seAño, so it has to run again after the year changes or a
    ''' row is inserted.
    ''' </summary>
    Private Sub CargarRejillaActivos()
        Dim sSql As String
        Dim DiseñoGrid As New DiseñoGrid, dsDatos As New DataSet()

        sSql = "SELECT numID, numAño, numCdGrupo, strDescripcion, numPreCompra, numValor, strLocalizacion FROM  Estrategia_Activos WHERE numAño=" & seAño.EditValue

        ' Each row gives caption, field name, width and display kind for one grid column, in the
        ' order CrearColumnasGrid builds them.
        DiseñoGrid.sDatosGridView = {{"numID", "numID", "95", "Entero"},
                                     {"Año", "numAño", "70", "Entero"},
                                     {"Grupo", "numCdGrupo", "70", "Entero"},
                                     {"Descripción", "strDescripcion", "400", "Memo"},
                                     {"Precio Compra", "numPreCompra", "120", "Importe"},
                                     {"Valor", "numValor", "100", "Importe"},
                                     {"Localización", "strLocalizacion", "400", "Memo"}}


        grdActivos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdActivos, grdActivosView, "Activos", DiseñoGrid.sDatosGridView, "Activos", "Estrategia_Activos", sSql, False, bPrimeraVez, False, False, False, Nothing)

        ' These lookups by field name only work after CrearColumnasGrid has created the columns.
        ' numID stays loaded though hidden because the cell-change UPDATE reads it.
        grdActivosView.Columns("numID").Visible = False
        grdActivosView.Columns("numCdGrupo").Visible = False

        sSql = "SELECT numCdGrupo, strDescripcion FROM CierreGastosMensuales_Grupos"
        ' Puts a lookup on numCdGrupo that lists code and description from the same group table
        ' the entry panel uses.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdActivosView, "numCdGrupo", "Grupo", 60, "strDescripcion",
                                             "Descripción", 150, "numCdGrupo", False, False, False, "", "", 0, False, Nothing)

        grdActivosView.OptionsBehavior.Editable = True
        grdActivosView.Columns("numCdGrupo").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("numPreCompra").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("numValor").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("strLocalizacion").OptionsColumn.AllowEdit = True

        ' Groups by numCdGrupo; the column is hidden above, but its value still heads each group
        ' row.
        objFunciones.CrearGrupoGRID(grdActivos, grdActivosView, "numCdGrupo", True, 1)

        grdActivosView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the group editor closes, so the reload after it picks up any group
    ''' added or changed there.
    ''' </summary>
    Private Sub cmdGrupoActivos_Click(sender As Object, e As EventArgs) Handles cmdGrupoActivos.Click

        Dim frmListado As New frmAuxiliar

        frmListado.sTabla = "CierreGastosMensuales_Grupos"

        frmListado.ShowDialog()

        objSlueGrid.CargarGruposCierreGastosMensuales(slueActivos.Properties.View, slueActivos)

    End Sub

    Private Sub TabPane_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles TabPane.SelectedPageIndexChanged

        Select Case TabPane.SelectedPageIndex

            Case 0

        End Select

    End Sub


End Class
