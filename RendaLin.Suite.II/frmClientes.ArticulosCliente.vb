' Manages the customer's article list on the card. The entry fields add a row to
' ClientesArticulos, the grid shows this customer's rows and writes each edited cell straight
' back, and the Delete key removes the focused row and files an incidence. Picking a reference
' fills in the description and a price chosen by txtTarifa; cmdAceptarArti_Click inserts the row,
' then CargarArti reloads the grid and CancelarArti resets the fields. Rows are identified by the
' hidden numID column, which both the update and the delete rely on. The navigation handlers open
' dialogs or toggle the contracts page, whose button uses a LimeGreen back colour as its on state.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraRichEdit.Model
Imports System.Security.Permissions
Imports System.Drawing.Printing
Imports iTextSharp
Imports DevExpress.XtraGrid.Views.Base
Imports System.IO.Compression
Imports DevExpress.Utils.Drawing
Imports Funciones

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtNomComercial As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Holds the rate number read by slueRef_Arti_QueryCloseUp: 0 selects numPVP and 1 to 4 select
    ''' numTarifa1 to numTarifa4.
    ''' </summary>
    Private WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit

#Region "ARTICULOS"
    ''' <summary>
    ''' Checks customer, reference and warehouse in that order, stopping at the first gap and
    ''' sending the user to that control; a row is built only when all three are set.
    ''' </summary>
    Private Sub cmdAceptarArti_Click(sender As Object, e As EventArgs) Handles cmdAceptarArti.Click
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            txtCodigo.Focus() : Exit Sub
        End If
        If slueRef_Arti.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef_Arti.ShowPopup() : Exit Sub
        End If
        If slueAlmacen_Arti.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacen", False, False, False, "", "")
            slueAlmacen_Arti.ShowPopup() : Exit Sub
        End If
        If txtCant_Arti.EditValue = 0 Then txtCant_Arti.EditValue = 1
        Dim aValores, aCampos As String
        Dim ID As Long
        Dim lSql As String

        'Genera nuevo ID
        aCampos = "numID"
        ' The new key comes from objFunciones.Contador before any other value, so numID is always
        ' the first pair in the column and value lists.
        ID = objFunciones.Contador("ClientesArticulos", "A")
        aValores = ID

        ' aCampos and aValores grow in step, one column and one value per statement, so their
        ' positions must stay aligned; text is quoted after CaracterNoValido and numbers go in
        ' bare. For customer 12, warehouse 3 and reference AB the lists start
        ' numID,numCdCliente,numCdAlmacen,strReferencia and ID,12,3,'AB'.
        aValores += "," & objFunciones.QuitarNuloN(txtCodigo.EditValue) : aCampos += ",numCdCliente"
        aValores += "," & objFunciones.QuitarNuloN(slueAlmacen_Arti.EditValue) : aCampos += ",numCdAlmacen"
        aValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueRef_Arti.Text)) & "'" : aCampos += ",strReferencia"
        aValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtDescripcion_Arti.Text)) & "'" : aCampos += ",strDescripcion"

        aValores += "," & objFunciones.PuntosXComas(txtPrecio_Arti.EditValue, False) : aCampos += ",numPrecio"
        aValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNotas_Arti.Text)) & "'" : aCampos += ",strNotas"

        lSql = "INSERT INTO ClientesArticulos (" & aCampos & ") VALUES (" & aValores & ")"
        objFunciones.ExecuteSql(lSql)
        ' Reloading before clearing lets the grid show the new row while the entry fields return
        ' to their defaults for the next article.
        CargarArti() : CancelarArti()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the customer in txtCodigo, ordered by numIdGrupo then numID; each
    ''' sDatosGridView entry gives caption, field, width and a format name.
    ''' </summary>
    Private Sub CargarArti()
        Dim myDs As New DataSet
        Dim myDtt As DataTable
        Dim sCol As New DiseñoGrid
        Dim lSql As String

        txtCant_Arti.EditValue = 1
        lSql = " SELECT  * FROM ClientesArticulos WHERE numCdCliente=" & txtCodigo.EditValue & " ORDER BY numIdGrupo, numID"
        sCol.sDatosGridView = {{"ID", "numID", "150", "Entero"}, {"Almacen", "numCdAlmacen", "150", "Entero"},
                               {"Referencia", "strReferencia", "120", "Texto"}, {"Descripción", "strDescripcion", "400", "Texto"},
                               {"Precio", "numPrecio", "95", "Precio"}, {"Notas", "strNotas", "700", "Memo"}}
        ' bPrimeraVez is passed as it stands and then set to True, so every call after the first
        ' passes True.
        myDtt = objDesignerGridBand.CrearColumnasGrid(GridArti, GridArtiView, "Listado de Articulos del Cliente", sCol.sDatosGridView, "Listado de Articulos del Cliente" & txtNombre.Text, "ClientesArticulos", lSql, False, bPrimeraVez, False, False, False, Nothing)
        GridArti.DataSource = myDtt
        bPrimeraVez = True

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The numCdAlmacen column is given the Almacenes query, with strNomAlmacen named next to
        ' it, once the data source is set.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridArtiView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The view stays editable because GridArtiView_CellValueChanged saves each changed cell as
        ' soon as it changes.
        GridArtiView.OptionsBehavior.Editable = True

        GridArtiView.Columns("strNotas").OptionsColumn.AllowEdit = True
        'Ocultamos ColunmnaS

        GridArtiView.Columns("numID").Visible = False
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridArti, GridArtiView)
    End Sub
    ''' <summary>
    ''' Restores the values cmdAceptarArti_Click expects on a fresh entry: empty text, price 0 and
    ''' quantity 1.
    ''' </summary>
    Private Sub CancelarArti()
        slueAlmacen_Arti.Text = "" : slueRef_Arti.Text = ""
        txtDescripcion_Arti.Text = "" : txtNotas_Arti.Text = ""
        txtPrecio_Arti.EditValue = 0 : txtCant_Arti.EditValue = 1
    End Sub
    Private Sub cmdCancelarArti_Click(sender As Object, e As EventArgs) Handles cmdCancelarArti.Click
        CancelarArti()
    End Sub
    ''' <summary>
    ''' Turns one cell edit into an UPDATE of the column named by the grid column's FieldName, for
    ''' the row's numID. Text and dates are quoted, numbers pass through QuitarNuloN and
    ''' PuntosXComas, and booleans go through CLng, so True is written as -1. Editing strNotas to x
    ''' on numID 7 gives UPDATE ClientesArticulos SET strNotas='x' WHERE numID=7. lSql here is the
    ''' form-level field.
    ''' </summary>
    Private Sub GridArtiView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridArtiView.CellValueChanged
        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.String"), Type.GetType("System.DateTime")
                lSql = "UPDATE ClientesArticulos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & GridArtiView.GetRowCellValue(e.RowHandle, "numID")
            Case Is = Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                lSql = "UPDATE ClientesArticulos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numID=" & GridArtiView.GetRowCellValue(e.RowHandle, "numID")
            Case Is = Type.GetType("System.Boolean")
                lSql = "UPDATE ClientesArticulos SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID=" & GridArtiView.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(lSql)
    End Sub

    ''' <summary>
    ''' Runs as the reference popup closes: the focused strReferencia is used to look up, through
    ''' objFunciones.Vinculo, the description and then a price column from Articulos.
    ''' </summary>
    Private Sub slueRef_Arti_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueRef_Arti.QueryCloseUp
        txtDescripcion_Arti.Text = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", slueRef_ArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Texto, "")
        txtPrecio_Arti.Focus()
        ' A txtTarifa value outside 0 to 4 matches no case, so the price field keeps what it held.
        Select Case txtTarifa.EditValue
            Case Is = 0
                txtPrecio_Arti.EditValue = objFunciones.Vinculo("Articulos", "numPVP", "strReferencia", slueRef_ArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Numero, "")
            Case Is = 1
                txtPrecio_Arti.EditValue = objFunciones.Vinculo("Articulos", "numTarifa1", "strReferencia", slueRef_ArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Numero, "")
            Case Is = 2
                txtPrecio_Arti.EditValue = objFunciones.Vinculo("Articulos", "numTarifa2", "strReferencia", slueRef_ArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Numero, "")
            Case Is = 3
                txtPrecio_Arti.EditValue = objFunciones.Vinculo("Articulos", "numTarifa3", "strReferencia", slueRef_ArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Numero, "")
            Case Is = 4
                txtPrecio_Arti.EditValue = objFunciones.Vinculo("Articulos", "numTarifa4", "strReferencia", slueRef_ArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Numero, "")
        End Select
    End Sub

    Private Sub GridArtiView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridArtiView.KeyDown
        Dim nus As Integer
        Dim lSql As String

        If e.KeyCode = Keys.Delete Then
            nus = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia " & GridArtiView.GetFocusedRowCellValue("strDescripcion") & "?", False, True, False, "", "")
            If nus = DialogResult.Yes Then
                lSql = "DELETE FROM ClientesArticulos WHERE numID=" & GridArtiView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql((lSql))
                ' The log reads the focused row after the DELETE but before CargarArti reloads the
                ' grid, so these values still belong to the removed row.
                Dim lLog As String = "Referencia Eliminada: " & GridArtiView.GetFocusedRowCellValue("strDescripcion")
                lLog += vbNewLine & " ( Precio: " & GridArtiView.GetFocusedRowCellValue("numPrecio")
                lLog += "  Nº Serie: " & GridArtiView.GetFocusedRowCellValue("strNumSerieTpv")
                lLog += " " & GridArtiView.GetFocusedRowCellValue("strNumSeriePlaca") & ")"
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", CStr(txtCodigo.EditValue), lLog)
                CargarArti() : NotificacionesBarra()
            End If
        End If
    End Sub
#End Region
    '-----------------------------------------------------------------
    'Formulario--Evaluaciones
    '-----------------------------------------------------------------
    Private Sub nbEvaluacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEvaluacion.ElementClick
        Dim frmEvaluacion As New frmEvaluacionCliAltas
        frmEvaluacion.nCod = txtCodigo.Text
        frmEvaluacion.sNombre = txtNombre.Text
        frmEvaluacion.ShowDialog()
    End Sub
    '-----------------------------------------------------------------
    'Formulario--Contratos
    '-----------------------------------------------------------------
    Private Sub nbContratos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbContratos.ElementClick
        ' Before toggling, the other four buttons get the active palette's idle colours; only
        ' Calmness and Sharpness are handled, and any other palette leaves colours as they are.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbArticulos.Appearance.BackColor = Color.WhiteSmoke
            nbArticulos.Appearance.ForeColor = Color.Black
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbArticulos.Appearance.BackColor = Color.Transparent
            nbArticulos.Appearance.ForeColor = Color.White
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
        End If

        ' If the button is not LimeGreen, page 5 is shown, contracts load for the card's code and
        ' the button is marked on. Otherwise page 0 returns and the palette's idle colours are
        ' restored.
        If nbContratos.Appearance.BackColor <> Color.LimeGreen Then
            NavigationUtilidades.SelectedPageIndex = 5
            CtlContratos1.CargarContratos(txtCodigo.EditValue)
            nbContratos.Appearance.BackColor = Color.LimeGreen
            nbContratos.Appearance.ForeColor = Color.Transparent
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbContratos.Appearance.BackColor = Color.WhiteSmoke
                nbContratos.Appearance.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbContratos.Appearance.BackColor = Color.Transparent
                nbContratos.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' The commercial name copies the name on every change only while adding a customer; in other
    ''' modes the two stay independent.
    ''' </summary>
    Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged
        If CtlBarraMto.ModoBarra = "ALTAS" Then
            txtNomComercial.Text = txtNombre.Text
        End If
    End Sub
    '-----------------------------------------------------------------
    'Formulario--Saldo Cliente
    '-----------------------------------------------------------------
    Private Sub nbSaldoPend_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSaldoPend.ElementClick
        Dim frmSaldo As New frmSaldoClientes
        frmSaldo.lblCli.Text = txtNombre.Text
        frmSaldo.nCdCli = txtCodigo.EditValue
        frmSaldo.DoShow()
    End Sub
End Class
