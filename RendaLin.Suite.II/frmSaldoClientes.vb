' Shows, adds, edits and deletes the balance entries in table SaldoClientes for the one customer
' whose code is in nCdCli. The constructor moves PanelControl3 into a separately built DirectXForm
' with an HTML template and attaches that form's Load and click handlers. DoShow opens that form
' modally, and its Load sets up the grid and fills it. Every add, cell edit or delete runs SQL
' straight away. Adds and deletes then reload the grid. nCdCli must be set before DoShow, because
' the query built during Load reads it.
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.Utils
Imports DevExpress.Utils.Colors
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.[Repository]
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Frames
Imports DevExpress.Compatibility.System.Web
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Wizards3
Imports System.IO.Compression
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraEditors.Frames

Public Class frmSaldoClientes
    Public nCdCli As Long
    ''' <summary>
    ''' DoShow opens this window, not the frmSaldoClientes instance itself, so anything meant to be
    ''' seen must be added to it.
    ''' </summary>
    Dim form As DirectXForm = New DemoDirectXForm()

    Sub New()
        InitializeComponent()
        form.Size = New Size(1015, 780)
        ' The images and template come from components on this class's designer, so
        ' InitializeComponent must run before these lines.
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        ' Load belongs to form, so the data loads when DoShow opens the dialog, not when this
        ' class is constructed.
        AddHandler form.Load, AddressOf frmSaldoClientes_Load
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        CargaControles()
    End Sub

    Public Sub DoShow()
        ' Calling ShowDialog on an already visible form raises an exception in WinForms, so a
        ' second call returns quietly instead.
        If form Is Nothing OrElse form.Visible Then Return
        form.StartPosition = FormStartPosition.CenterScreen
        form.ShowDialog()
    End Sub

    Private Sub CargaControles()
        ' Adding the panel to form.Controls takes it out of this class's own control tree.
        form.Controls.Add(PanelControl3)
    End Sub

    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        Dim args As DXMouseEventArgs = TryCast(e.MouseArgs, DXMouseEventArgs)
        ' Events without mouse arguments or without a target element are ignored. The only element
        ' id acted on is "closebutton".
        If e.Element Is Nothing OrElse args Is Nothing Then Return

        Dim id As String = e.Element.Id
        If Object.Equals(id, "closebutton") Then
            form.Close()
        End If
    End Sub

    Private Sub CargarSaldosCli()
        Dim cSQL As String
        Dim dsSaldosCli As New DataSet
        Dim dtSaldosCli As DataTable
        Dim oDsg As Funciones.DiseñoGrid

        ' The customer code is joined into the text unquoted, and rows come back in date order.
        cSQL = "SELECT numId, fecFecha, numImporte, strFactura, " &
            "strNotas FROM SaldoClientes WHERE numCdCli=" & nCdCli &
            " ORDER BY fecFecha"
        With oDsg
            ' Each row holds a caption, a field name, a width and a kind. The field names must
            ' match the SELECT columns.
            .sDatosGridView = New String(,) {{"ID", "numId", "120", "Entero"},
                        {"Fecha", "fecFecha", "90", "Fecha"},
                        {"Importe", "numImporte", "90", "Importe"},
                        {"Nº Factura", "strFactura", "120", "Texto"},
                        {"Notas", "strNotas", "450", "Memo"}}
        End With
        ' CrearColumnasGrid builds the columns and returns the table the grid is bound to.
        dtSaldosCli = objDesignerGridBand.CrearColumnasGrid(grdApuntes, grdApuntesView, "Listado de Saldos Pendientes",
            oDsg.sDatosGridView, "Listado de Saldos Pendientes", "SaldoClientes", cSQL, False, False, False, False, False, Nothing)
        grdApuntes.DataSource = dtSaldosCli

        ' Edits need both the view-level switch and each column's AllowEdit. CellValueChanged
        ' saves each accepted change.
        grdApuntesView.OptionsBehavior.Editable = True
        'PERMITE EDITAR REGISTROS
        grdApuntesView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("numImporte").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("strFactura").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("strNotas").OptionsColumn.AllowEdit = True

        ' numId is only hidden, not removed, so CellValueChanged and KeyDown can still read it for
        ' their WHERE clauses.
        grdApuntesView.Columns("numId").Visible = False

    End Sub

    Private Sub frmSaldoClientes_Load(sender As Object, e As EventArgs)
        objFunciones.InicializaForm(form, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(grdApuntesView, True)

        objBuscarGrid.InicializaControlBuscar(grdApuntes, grdApuntesView, Name, scBuscar, False)

        ' The data loads after the colouring and search helpers are attached to the view.
        CargarSaldosCli()
    End Sub

    Private Sub cmdAceptarArti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAceptarArti.Click
        Dim cSQL As String, cValores As String, nIdSal As Long

        ' The checks run in order: an importe of zero, then an empty invoice number, then an
        ' invalid date. The first one that fails shows a message and nothing is inserted.
        If objFunciones.QuitarNuloN(txtImporte.EditValue) = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe", False, False, False, "", "")
            txtImporte.Focus()
        ElseIf txtNumFactura.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nº Factura", False, False, False, "", "")
            txtNumFactura.Focus()
        ElseIf Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()
        Else
            cSQL = "numId"
            ' The column list and the value list grow side by side and must stay in the same
            ' order. For example, id 15 and customer 7 give "numId,numCdCli,..." against
            ' "15,7,...".
            nIdSal = objFunciones.Contador("SaldoClientes", "A")
            cValores = nIdSal
            cSQL &= ",numCdCli"
            cValores &= "," & nCdCli
            cSQL &= ",fecFecha"
            ' The date is written as quoted day-first text, so the database must read dd/MM/yyyy.
            cValores &= ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
            cSQL &= ",numImporte"
            cValores &= "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)
            cSQL &= ",strFactura"
            cValores &= ",'" & objFunciones.CaracterNoValido(txtNumFactura.Text) & "'"
            cSQL &= ",strNotas"
            cValores &= ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"
            cSQL = "INSERT INTO SaldoClientes (" & cSQL & ") VALUES (" & cValores & ")"
            objFunciones.ExecuteSql(cSQL)

            ' The grid is reloaded, but the input fields keep their values.
            CargarSaldosCli()
        End If
    End Sub

    Private Sub grdApuntesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdApuntesView.CellValueChanged
        Dim cSQL As String, cTipoCol As System.Type

        ' The column's .NET type decides quoting. String and DateTime values are quoted. Single,
        ' Decimal and Int32 values go in bare.
        cTipoCol = e.Column.ColumnType

        If cTipoCol = System.Type.GetType("System.String") OrElse
                cTipoCol = System.Type.GetType("System.DateTime") Then
            ' FieldName is used as the table column name, so grid field names must equal database
            ' columns. The grid is not reloaded after this.
            cSQL = "UPDATE SaldoClientes SET " & e.Column.FieldName & "='" &
                objFunciones.CaracterNoValido(e.Value) & "' WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")
        ElseIf cTipoCol = System.Type.GetType("System.Single") OrElse
                cTipoCol = System.Type.GetType("System.Decimal") OrElse
                cTipoCol = System.Type.GetType("System.Int32") Then
            cSQL = "UPDATE SaldoClientes SET " & e.Column.FieldName & "=" &
                objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")
        End If
        objFunciones.ExecuteSql(cSQL)

    End Sub

    Private Sub grdApuntesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdApuntesView.KeyDown
        Dim cSQL As String, nResp As Integer

        ' Delete acts only when the focused row has a numId, and only after the user confirms.
        If e.KeyCode = Keys.Delete AndAlso grdApuntesView.GetFocusedRowCellValue("numId") IsNot Nothing Then
            nResp = objMsgBoxVoz.Show("¿Desea Eliminar el Apunte?", False, True, False, "", "")
            If nResp = MsgBoxResult.Yes Then
                cSQL = "DELETE FROM SaldoClientes WHERE numId=" & grdApuntesView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(cSQL)
                CargarSaldosCli()
            End If
        End If
    End Sub

    Private Sub cmdCancelarArti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelarArti.Click
        ' Clears the inputs and reopens the date popup for a new entry.
        dtFecha.EditValue = ""
        txtImporte.EditValue = 0
        txtNumFactura.Text = ""
        txtNotas.Text = ""
        dtFecha.ShowPopup()
    End Sub

End Class
