' Fills and redraws several grids on the sub-rental form and reloads them when the user clicks a
' row in the availability grid. Two unbound image columns turn each row's sDispo value into a
' status picture. CargarOrdenAlquilada lists the dispatched load-order lines for one reference. A
' row click in grdDisponibilidadView hides TabPane and calls six loaders in a fixed order with the
' row's date and reference. CargarOrdenAlquilada, called fifth, shows TabPane again only when it
' finds rows. The bPrimeraVezAlq field carries state from one CargarOrdenAlquilada call to the
' next.
Imports DevExpress.Data
Imports DevExpress.XtraEditors

Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraDataLayout.DataLayoutControl
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors.XtraColorPalette.Native
Imports DevExpress.XtraEditors.StyleFormatConditions
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Drive.v3
Imports DevExpress.XtraReports.UI
Imports Informes.InOrdenCarga
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Globalization.CultureInfo
Imports System.Data.OleDb
Imports System.ComponentModel.DataAnnotations
Imports frmOrdenesListadoConexion
Imports DevExpress.XtraScheduler.Internal

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Supplies the imgNoDisponibles image for each supplier-order row from the row's sDispo value
    ''' after objFunciones.QuitarNulo. "NO" gives the MarcaNoDisponible() picture and "SI" gives the
    ''' Completado resource. Any other value leaves Value unset, so the cell stays blank.
    ''' </summary>
    Private Sub GridPedidosProveView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridPedidosProveView.CustomUnboundColumnData

        Dim View As GridView = TryCast(sender, GridView)

        ' The event is raised both to read and to store unbound values, and only reads are
        ' answered here.
        If CType(e, DevExpress.Data.UnboundColumnDataEventArgs).IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' The cell is read with e.ListSourceRowIndex, which addresses the data-source
                    ' row, so the result does not depend on how the view is sorted or filtered.
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        CType(e, DevExpress.Data.UnboundColumnDataEventArgs).Value = MarcaNoDisponible()
                    End If
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        CType(e, DevExpress.Data.UnboundColumnDataEventArgs).Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Uses the same sDispo-to-image logic as the supplier-order grid, applied to the supplier
    ''' delivery-note grid; a change to the rule belongs in both handlers.
    ''' </summary>
    Private Sub GridAlbaranesProveView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridAlbaranesProveView.CustomUnboundColumnData

        Dim View As GridView = TryCast(sender, GridView)

        If CType(e, DevExpress.Data.UnboundColumnDataEventArgs).IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        CType(e, DevExpress.Data.UnboundColumnDataEventArgs).Value = MarcaNoDisponible()
                    End If
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        CType(e, DevExpress.Data.UnboundColumnDataEventArgs).Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Loads GridAlquilado with load-order lines for reference sRef that have numSalidas greater
    ''' than 0. The left joins add the serial number and the client order's notes and name, and keep
    ''' lines that have no matching row, with those columns null. Rows are sorted by order number,
    ''' then by EAN descending.
    ''' </summary>
    Private Sub CargarOrdenAlquilada(ByVal sRef As String)

        Dim sdsOrdenLista As New DataSet
        Dim sTablasGrid As New Funciones.DiseñoGrid
        ' Quotes in sRef are doubled before concatenation, so a reference such as A'1 becomes
        ' 'A''1' in the WHERE clause.
        Dim sSqlLista As String = "SELECT " _
            & " OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID" _
            & ", OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia" _
            & ", OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser" _
            & ", OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision" _
            & ", OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario" _
            & ", PedClientes.strObserva, PedClientes.strNomCliente" _
            & ", Articulos_Ean.strNumSerie" _
            & " FROM OrdenesCargaEAN" _
            & " LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan" _
            & " LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido" _
            & " WHERE OrdenesCargaEAN.numSalidas>0 AND OrdenesCargaEAN.strReferencia='" & Replace(sRef, "'", "''") & "' " _
            & " ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"

        ' The bounds (15, 3) give 16 column rows with 4 fields each: caption, field name, width
        ' and editor type. Adding a column means raising the first bound and filling the new row.
        ReDim sTablasGrid.sDatosGridView(15, 3)
        sTablasGrid.sDatosGridView(0, 0) = "Nº Pedido" : sTablasGrid.sDatosGridView(0, 1) = "strNumPedido" : sTablasGrid.sDatosGridView(0, 2) = "95" : sTablasGrid.sDatosGridView(0, 3) = "Texto"
        sTablasGrid.sDatosGridView(1, 0) = "F. Carga" : sTablasGrid.sDatosGridView(1, 1) = "fecFechaCarga" : sTablasGrid.sDatosGridView(1, 2) = "85" : sTablasGrid.sDatosGridView(1, 3) = "Fecha"
        sTablasGrid.sDatosGridView(2, 0) = "Hora" : sTablasGrid.sDatosGridView(2, 1) = "Hora" : sTablasGrid.sDatosGridView(2, 2) = "80" : sTablasGrid.sDatosGridView(2, 3) = "Hora"
        sTablasGrid.sDatosGridView(3, 0) = "Usuario" : sTablasGrid.sDatosGridView(3, 1) = "strIdOperario" : sTablasGrid.sDatosGridView(3, 2) = "90" : sTablasGrid.sDatosGridView(3, 3) = "Texto"

        sTablasGrid.sDatosGridView(4, 0) = "Articulo SubAlquilado" : sTablasGrid.sDatosGridView(4, 1) = "bolSubAlquiler" : sTablasGrid.sDatosGridView(4, 2) = "80" : sTablasGrid.sDatosGridView(4, 3) = "CheckBox"
        sTablasGrid.sDatosGridView(5, 0) = "Referencia" : sTablasGrid.sDatosGridView(5, 1) = "strReferencia" : sTablasGrid.sDatosGridView(5, 2) = "95" : sTablasGrid.sDatosGridView(5, 3) = "Texto"
        sTablasGrid.sDatosGridView(6, 0) = "Descripción" : sTablasGrid.sDatosGridView(6, 1) = "strDescripcion" : sTablasGrid.sDatosGridView(6, 2) = "210" : sTablasGrid.sDatosGridView(6, 3) = "Memo"
        sTablasGrid.sDatosGridView(7, 0) = "Confirmar Cantidad" : sTablasGrid.sDatosGridView(7, 1) = "bolConfirCantLaser" : sTablasGrid.sDatosGridView(7, 2) = "135" : sTablasGrid.sDatosGridView(7, 3) = "CheckBox"
        sTablasGrid.sDatosGridView(8, 0) = "Código Barras" : sTablasGrid.sDatosGridView(8, 1) = "strEan" : sTablasGrid.sDatosGridView(8, 2) = "106" : sTablasGrid.sDatosGridView(8, 3) = "Memo"
        sTablasGrid.sDatosGridView(9, 0) = "Nº Serie" : sTablasGrid.sDatosGridView(9, 1) = "strNumSerie" : sTablasGrid.sDatosGridView(9, 2) = "120" : sTablasGrid.sDatosGridView(9, 3) = "Memo"
        sTablasGrid.sDatosGridView(10, 0) = "Alquiladas" : sTablasGrid.sDatosGridView(10, 1) = "numSalidas" : sTablasGrid.sDatosGridView(10, 2) = "100" : sTablasGrid.sDatosGridView(10, 3) = "Entero"

        sTablasGrid.sDatosGridView(11, 0) = "Evento" : sTablasGrid.sDatosGridView(11, 1) = "strObserva" : sTablasGrid.sDatosGridView(11, 2) = "187" : sTablasGrid.sDatosGridView(11, 3) = "Texto"
        sTablasGrid.sDatosGridView(12, 0) = "Cliente" : sTablasGrid.sDatosGridView(12, 1) = "strNomCliente" : sTablasGrid.sDatosGridView(12, 2) = "273" : sTablasGrid.sDatosGridView(12, 3) = "Texto"
        sTablasGrid.sDatosGridView(13, 0) = "Lote" : sTablasGrid.sDatosGridView(13, 1) = "strLote" : sTablasGrid.sDatosGridView(13, 2) = "80" : sTablasGrid.sDatosGridView(13, 3) = "Texto"
        sTablasGrid.sDatosGridView(14, 0) = "Almacen" : sTablasGrid.sDatosGridView(14, 1) = "numCdAlmacen" : sTablasGrid.sDatosGridView(14, 2) = "120" : sTablasGrid.sDatosGridView(14, 3) = "Entero"

        sTablasGrid.sDatosGridView(15, 0) = "ID" : sTablasGrid.sDatosGridView(15, 1) = "numID" : sTablasGrid.sDatosGridView(15, 2) = "80" : sTablasGrid.sDatosGridView(15, 3) = "Entero"

        ' bPrimeraVezAlq is passed before it is set to True, so the first call sees the field's
        ' earlier value and every later call sees True.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", sTablasGrid.sDatosGridView, "", "OrdenesCargaEAN", sSqlLista, True, bPrimeraVezAlq, False, False, False, Nothing)


        bPrimeraVezAlq = True

        sSqlLista = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Passes the Almacenes codes and names for the grid's numCdAlmacen field, and runs after
        ' the grid build above.
        objDesignerGridBand.LlenarSlueEnGrid(sSqlLista, GridAlquiladoView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' These two columns are looked up by name, so both field names must stay in the array
        ' above. Otherwise Columns returns Nothing and the assignment throws.
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.Columns("bolSubAlquiler").Visible = False

        ' An empty result hides the pending-returns tab. Any rows show the tab and also bring back
        ' TabPane, which the row-click handler hid before reloading.
        If GridAlquiladoView.RowCount = 0 Then
            TabDevolPend.PageVisible = False
        Else
            TabDevolPend.PageVisible = True
            TabPane.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' For fecFechaDia cells in valid rows, the normal content is drawn first and the Insert icon
    ''' is then drawn over it, 1 pixel in from the cell's top-left corner.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdDisponibilidadView.CustomDrawCell
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            If e.Column.FieldName = "fecFechaDia" Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads every detail panel for the focused row's date and reference. Each loader receives
    ''' the raw cell values of fecFecha and strReferencia.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdDisponibilidadView.RowClick
        Dim View As GridView = TryCast(sender, GridView)
        ' The handler stops before changing anything when the grid has no rows or fecFecha is not
        ' a date, for example a null cell. In that case TabPane keeps its current visibility.
        If View.RowCount = 0 Then Exit Sub
        If IsDate(View.GetFocusedRowCellValue("fecFecha")) = False Then Exit Sub
        ' TabPane is hidden before the loaders run and stays hidden unless CargarOrdenAlquilada
        ' finds dispatched lines.
        TabPane.Visible = False
        Presupuestos(View.GetFocusedRowCellValue("fecFecha"), View.GetFocusedRowCellValue("strReferencia"))
        PedidosProve(View.GetFocusedRowCellValue("fecFecha"), View.GetFocusedRowCellValue("strReferencia"))
        Albaranes(View.GetFocusedRowCellValue("fecFecha"), View.GetFocusedRowCellValue("strReferencia"))
        AlbaranesProve(View.GetFocusedRowCellValue("fecFecha"), View.GetFocusedRowCellValue("strReferencia"))

        ' Only the reference is passed, because the dispatched-lines query has no date filter.
        CargarOrdenAlquilada(View.GetFocusedRowCellValue("strReferencia"))

        ' Pedidos runs last, after CargarOrdenAlquilada has already set the visibility of the
        ' tabs.
        Pedidos(View.GetFocusedRowCellValue("fecFecha"), View.GetFocusedRowCellValue("strReferencia"))
    End Sub

End Class
