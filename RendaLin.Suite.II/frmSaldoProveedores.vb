' Supplier balance screen: the control places its panel inside an HTML-templated DirectX form and
' lists one supplier's pending balance entries from SaldoProveedores in an editable grid. Entries
' can be added from the input fields, edited in place cell by cell, or deleted with the Delete
' key, each by SQL built as text and passed to objFunciones.ExecuteSql. nCdProve must be set
' before DoShow, because the form's Load handler builds the listing query from it. Inserts and
' deletes reload the grid, while in-place edits only write the changed cell.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.DXperience.Demos
Imports DevExpress.Utils.Html
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmSaldoProveedores
    Inherits DevExpress.DXperience.Demos.TutorialControlBase

    ''' <summary>
    ''' Separate window that actually hosts this control's panel; every event below is wired to it
    ''' rather than to the control.
    ''' </summary>
    Private Shadows form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm()
    ''' <summary>
    ''' Supplier code concatenated into the SELECT and INSERT statements; if the caller never sets
    ''' it, it stays 0.
    ''' </summary>
    Public nCdProve As Long

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        Me.form.Size = New Size(1015, 780)
        Me.form.HtmlImages = svgImages
        Me.form.HtmlTemplate.Assign(Me.htmlTemplateForm.HtmlTemplate)

        ' Load runs only when the hosted form opens, so the grid is filled on DoShow and not in
        ' the constructor.
        AddHandler Me.form.Load, AddressOf frmSaldoProveedores_Load
        AddHandler Me.form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaControles()
    End Sub

    ''' <summary>
    ''' Opens the form modally and centred, and only when it is not already visible; the call blocks
    ''' until the form closes.
    ''' </summary>
    Public Sub DoShow()
        If (Me.form IsNot Nothing AndAlso Not Me.form.Visible) Then
            Me.form.StartPosition = FormStartPosition.CenterScreen
            Me.form.ShowDialog()
        End If
    End Sub

    Private Sub CargaControles()
        Me.form.Controls.Add(PanelControl1)
    End Sub

    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        ' Clicks without DX mouse arguments or without an element are ignored; only the element
        ' with id "closebutton" closes the form.
        Dim ee As DXMouseEventArgs = TryCast(e.MouseArgs, DXMouseEventArgs)
        If e.Element Is Nothing OrElse ee Is Nothing Then
            Return
        End If
        Dim elementId As String = e.Element.Id
        If Object.Equals(elementId, "closebutton") Then
            Me.form.Close()
        End If

    End Sub


    Private Sub CargarSaldosProve()
        Dim sSql As String
        Dim rsAux As DataSet
        rsAux = New DataSet

        Dim Diseñadgrid As New Funciones.DiseñoGrid

        ' Entries are sorted by date and filtered on the current supplier code.
        sSql = "SELECT numId, fecFecha, numImporte, strFactura, strNotas " & _
               "FROM SaldoProveedores WHERE numCdProve=" & nCdProve & " " & _
               "ORDER BY fecFecha"
        ' Each row gives a caption, a field name, a width and a format keyword for
        ' CrearColumnasGrid.
        Diseñadgrid.sDatosGridView = New String(,) {{"ID", "numId", "120", "Entero"}, _
                                                   {"Fecha", "fecFecha", "90", "Fecha"}, _
                                                   {"Importe", "numImporte", "90", "Importe"}, _
                                                   {"Nº Factura", "strFactura", "120", "Texto"}, _
                                                   {"Notas", "strNotas", "450", "Memo"}}
        Me.grdApuntes.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdApuntes, Me.grdApuntesView, "Listado de Saldos Pendientes", Diseñadgrid.sDatosGridView, "Listado de Saldos Pendientes", "SaldoProveedores", _
                                                                         sSql, False, False, False, False, False, Nothing)
        ' Only the four data columns are made editable; numId is hidden but is still read by the
        ' update and delete handlers.
        Me.grdApuntesView.OptionsBehavior.Editable = True
        Me.grdApuntesView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        Me.grdApuntesView.Columns("numImporte").OptionsColumn.AllowEdit = True
        Me.grdApuntesView.Columns("strFactura").OptionsColumn.AllowEdit = True
        Me.grdApuntesView.Columns("strNotas").OptionsColumn.AllowEdit = True
        Me.grdApuntesView.Columns("numId").Visible = False
    End Sub

    Private Sub frmSaldoProveedores_Load(sender As Object, e As EventArgs)
        objFunciones.InicializaFormHTML(Me.form, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdApuntesView, True)
        objBuscarGrid.InicializaControlBuscar(grdApuntes, grdApuntesView, Me.Name, scBuscar, False)
        CargarSaldosProve()
    End Sub
    Private Sub cmdAceptarArti_Click(sender As Object, e As EventArgs) Handles cmdAceptarArti.Click
        Dim sCampos As String
        Dim sValores As String
        Dim sSql As String, lCodigo As Long
        ' Checks run in order (amount not zero, invoice number present, valid date), and the first
        ' failure shows a message and stops. For example, an empty amount gives 0 from QuitarNuloN
        ' and asks for the amount.
        If objFunciones.QuitarNuloN(txtImporte.EditValue) = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe", False, False, False, "", "")
            txtImporte.Focus()
            Exit Sub
        End If
        If txtNumFactura.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nº Factura", False, False, False, "", "")
            txtNumFactura.Focus()
            Exit Sub
        End If
        If Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If

        sCampos = "numId"
        ' The new numId comes from objFunciones.Contador, not from the database.
        lCodigo = objFunciones.Contador("SaldoProveedores", "A")
        sValores = lCodigo
        sCampos = sCampos & ",numCdProve"
        sValores = sValores & "," & nCdProve
        sCampos = sCampos & ",fecFecha"
        ' The date is sent as a quoted dd/MM/yyyy string, and the amount goes through PuntosXComas
        ' before being added to the SQL.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDbl(txtImporte.EditValue), False)
        sCampos = sCampos & ",strFactura"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNumFactura.Text) & "'"
        sCampos = sCampos & ",strNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"

        sSql = "INSERT INTO SaldoProveedores (" & sCampos & ") " & "VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)
        ' Reloads the grid so that the new row appears.
        CargarSaldosProve()
    End Sub

    Private Sub grdApuntesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdApuntesView.CellValueChanged
        Dim sSql As String = Nothing
        Dim nTipo As Type
        nTipo = e.Column.ColumnType
        ' The value is quoted for String and DateTime columns. For Single, Decimal and Int32
        ' columns it is null-converted and passed through PuntosXComas. The row is always found by
        ' its hidden numId.
        If nTipo = Type.GetType("System.String") OrElse nTipo = Type.GetType("System.DateTime") Then
            sSql = "UPDATE SaldoProveedores SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")
        ElseIf nTipo = Type.GetType("System.Single") OrElse nTipo = Type.GetType("System.Decimal") OrElse nTipo = Type.GetType("System.Int32") Then
            sSql = "UPDATE SaldoProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDbl(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")
        End If
        objFunciones.ExecuteSql(sSql)
    End Sub

    Private Sub grdApuntesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdApuntesView.KeyDown
        Dim sSql As String, nResp As Integer
        If e.KeyCode = Keys.Delete Then
            ' The message result is compared with MsgBoxResult.Yes, and a focused row with a numId
            ' is also needed before anything is deleted.
            nResp = CInt(objMsgBoxVoz.Show("¿Desea Eliminar el Apunte?", False, True, False, "", ""))
            If nResp = MsgBoxResult.Yes AndAlso Me.grdApuntesView.GetFocusedRowCellValue("numId") IsNot Nothing Then
                sSql = "DELETE FROM SaldoProveedores WHERE numId=" & Me.grdApuntesView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sSql)
                CargarSaldosProve()
            End If
        End If
    End Sub

    Private Sub cmdCancelarArti_Click(sender As Object, e As EventArgs) Handles cmdCancelarArti.Click
        ' Clears the inputs and reopens the date picker so that a new entry can start.
        dtFecha.EditValue = ""
        txtImporte.EditValue = 0
        txtNumFactura.Text = ""
        txtNotas.Text = ""
        dtFecha.ShowPopup()
    End Sub
End Class
