' Builds and shows the movement history of one stock reference in one warehouse, and wires the
' form's lookups and page buttons. Evolucion empties the current user's rows in HistoRef_temp, has
' helper routines fill them with warehouse data and purchase and sales delivery notes and
' invoices, stamps reference, warehouse and description on those rows, then binds a date-ordered
' query to the grid. Changing the reference or warehouse reruns Evolucion on pages 0 and 1, or
' CargarTodo on page 2. The shared fields sReferencia and nAlma carry the selection between these
' handlers.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmEvolucionRef
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub Evolucion()
        Dim sSql As String
        Dim sDatosGrid As Funciones.DiseñoGrid
        ' With no reference chosen nothing is cleared or loaded, so the grid keeps its previous
        ' contents.
        If sReferencia = "" Then Exit Sub

        ' A warehouse code of 0 is treated as warehouse 1.
        If nAlma = 0 Then nAlma = 1

        AbrirFrmEspere()
        ' Only this user's rows are removed, so earlier runs do not mix into the new history and
        ' other users' rows stay untouched.
        sSql = "DELETE FROM HistoRef_temp WHERE IDusuario=" & objFunciones.UsuarioNum()
        objFunciones.ExecuteSql(sSql)
        objFunciones.AltaAlmacen(nAlma, sReferencia)
        InfoAlmacen(sReferencia, nAlma)
        objFunciones.MovimientosRefAlbCompra(sReferencia, nAlma)
        objFunciones.MovimientosRefAlbVenta(sReferencia, nAlma)
        objFunciones.MovimientosRefFacCompra(sReferencia, nAlma)
        objFunciones.MovimientosRefFacVenta(sReferencia, nAlma)

        ' Doubling single quotes keeps a value such as O'Neil inside the SQL literal. The same
        ' reference, warehouse and description are written on every row of this user.
        sSql = "UPDATE HistoRef_temp SET strReferencia='" & Replace(sReferencia, "'", "''") & "',numCdAlmacen=" & nAlma & ",strDescripcion='" & Replace(txtDescripcion.Text, "'", "''") & "' WHERE IDusuario=" & objFunciones.UsuarioNum()
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT strReferencia, fecFecha, strNumDocumento, strTipoMov, numCantidad, numPrecio, numNeto, numPorDto, Exis, strNombre, numCdAlmacen, numImporte FROM HistoRef_temp WHERE IDusuario=" & objFunciones.UsuarioNum() & " ORDER BY fecFecha,strNumDocumento,strTipoMov,strNombre ASC"
        ' Each row gives caption, field name, column width and display format kind.
        sDatosGrid.sDatosGridView = {
                    {"Referencia", "strReferencia", "100", "Texto"},
                    {"Fecha", "fecFecha", "95", "Fecha"},
                    {"Nº Documento", "strNumDocumento", "120", "Texto"},
                    {"Tipo de Movimiento", "strTipoMov", "140", "Texto"},
                    {"Cantidad", "numCantidad", "90", "Cantidad"},
                    {"Precio", "numPrecio", "95", "Precio"},
                    {"% Dto.", "numPorDto", "95", "Porcentaje"},
                    {"Neto", "numNeto", "95", "Precio"},
                    {"Importe", "numImporte", "95", "Precio"},
                    {"Nombre", "strNombre", "500", "Texto"}}

        ' The returned object becomes the grid's data source, built from sSql with the column
        ' layout above.
        grdEvolucion.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEvolucion, grdEvolucionView, "Evolución Referencia: " & sReferencia & " " & txtDescripcion.Text, sDatosGrid.sDatosGridView, "", "HistoRef_temp", sSql, False, False, False, False, False, Nothing)
        grdEvolucionView.OptionsView.ShowViewCaption = False
        CtlRentabilidad1.EvolucionRef(grdEvolucionView)

        grdEvolucion.Visible = True
        grdEvolucionView.OptionsView.ShowBands = False

        Me.Text = sReferencia & " " & txtDescripcion.Text

        grdEvolucionView.OptionsView.ShowFooter = True
        ' Clearing first stops repeated calls from stacking several sum items on the footer.
        grdEvolucionView.Columns("numImporte").Summary.Clear()
        ' The footer shows the sum of numImporte as currency with two decimals.
        grdEvolucionView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        nbGrfico.Visible = True
        nbVinculos.Visible = True

        ' Rows are sorted by ascending date, so this focuses the most recent movement.
        grdEvolucionView.MoveLast()
        CerrarFrmEspere()

    End Sub

    Private Sub frmEvolucionRef_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim grdBanded As BandedGridView
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        objBuscarGrid.InicializaControlBuscar(grdEvolucion, grdEvolucionView, Me.Name, ctlBuscar, True)
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, grdAuxiliarView, Me.Name, ctlBuscar1, True)

        ' Each view gets a new clsEventosBANDEDGRID, and the field keeps only the last instance
        ' created.
        For Each grdBanded In grdEvolucion.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(grdBanded, False)

        Next

        For Each grdBanded In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(grdBanded, False)

        Next

    End Sub

    Public Sub CargarReferencias()
        objSlueGrid.CargarReferenciasCustom(slueRefView, slueRef)
    End Sub
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        ' The warehouse code comes from the focused row of the popup's view.
        nAlma = CInt(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))

        ' Pages 0 and 1 are both reloaded through Evolucion, while page 2 loads through
        ' CargarTodo.
        Select Case NavigationFrame1.SelectedPageIndex

            Case 0, 1
                Evolucion()

            Case 2
                CargarTodo(nAlma, sReferencia)

        End Select

    End Sub


    Private Sub slueRef_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueRef.Closed
        Select Case NavigationFrame1.SelectedPageIndex
            Case 0, 1
                Evolucion()
            Case 2
                CargarTodo(nAlma, sReferencia)

        End Select
    End Sub

    Private Sub slueRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp

        ' This runs before the Closed handler, so the reload there already uses the new reference.
        sReferencia = CStr(slueRefView.GetFocusedRowCellValue("strReferencia"))

        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        Me.Text = sReferencia & " " & txtDescripcion.Text
    End Sub

    Private Sub nbRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRejilla.ElementClick
        ' The button for the page now shown is hidden and the buttons for the other two pages are
        ' shown.
        NavigationFrame1.SelectedPageIndex = 0
        nbGrfico.Visible = True
        nbVinculos.Visible = True
        nbRejilla.Visible = False
    End Sub

    Private Sub nbGrfico_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbGrfico.ElementClick
        NavigationFrame1.SelectedPageIndex = 1
        nbGrfico.Visible = False
        nbRejilla.Visible = True
        nbVinculos.Visible = True
    End Sub


    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub frmEvolucionRef_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The bNoActivatedForm flag suppresses these defaults and the reference prompt.
        If bNoActivatedForm Then Exit Sub
        ' A warehouse of 1 or below is forced to 1 and shown in the editor, so a first load has a
        ' warehouse.
        If nAlma <= 1 Then
            nAlma = 1
            slueAlmacen.EditValue = 1
        End If

        ' Opening the reference lookup at once asks the user for a reference when none is set yet.
        If sReferencia = "" Then
            slueRef.ShowPopup()
        End If

    End Sub

    Private Sub nbVinculos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVinculos.ElementClick
        ' This reads the editors' current values rather than the nAlma and sReferencia fields.
        CargarTodo(CInt(slueAlmacen.EditValue), CStr(slueRef.EditValue))

        NavigationFrame1.SelectedPageIndex = 2
        nbGrfico.Visible = True
        nbRejilla.Visible = True
        nbVinculos.Visible = False

    End Sub

End Class
