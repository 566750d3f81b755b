Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    ' Variable global de Sql
    ' Condiciones de ejecución para la creación de columnas

    Private Sub CargarFacturasVinculadas()
        Dim ds As New DataSet               'DataSet Virtual para Gestionar los Datos Temporalmente
        Dim oDiseñoGrid As DiseñoGrid
        oDiseñoGrid = New DiseñoGrid

        ' Columnas a mostrar en el grid
        lSql = "SELECT FacProveedores.strNomProve, FacProveedores.numIdEvento, " & _
            "FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numTotalImporte, " & _
            "FacProveedores.numTotalFactura, FacProveedores.strObserva, FacProveedores.memNotas " & _
            "FROM FacProveedores " & _
            "WHERE FacProveedores.numIdVehiculoVin=" & txtIdCV.EditValue & " ORDER BY " & _
            "FacProveedores.fecFecha DESC "

        ' Columnas a Cargar en el Grid. Resto de columnas Ocultas.
        oDiseñoGrid.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "100", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"B. Imponible", "numTotalImporte", "110", "Importe"}, {"Total Factura", "numTotalFactura", "90", "Importe"}, {"Proveedor", "strNomProve", "300", "Entero"}, {"Evento", "strObserva", "450", "Texto"}, {"Notas", "memNotas", "450", "Texto"}}

        ' Llamamos al método para que nos cree las columnas del grid
        grdDocumentos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView,
                                      "Facturas Proveedores", oDiseñoGrid.sDatosGridView, "Facturas Proveedores",
                                      "FacProveedores", lSql, False, bPrimeraVezDocuEven, False, False, False)

        ' Marcamos que ha entrado 1ª vez y creará el nuevo diseño de columnas
        bPrimeraVezDocuEven = True

        ' Preparamos el sumatorio del grid
        grdDocumentosView.Columns("numTotalFactura").Summary.Clear()
        grdDocumentosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:n2}")})
        grdDocumentosView.Columns("numTotalImporte").Summary.Clear()
        grdDocumentosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        ' Pintamos las líneas de Totales en el Grid
        grdDocumentosView.OptionsView.ShowFooter = True

        ' Permitimos la Edición de Columnas
        grdDocumentosView.OptionsBehavior.Editable = True
        grdDocumentosView.Columns("strObserva").OptionsColumn.AllowEdit = True
        grdDocumentosView.Columns("memNotas").OptionsColumn.AllowEdit = True

        ' Ocultamos Bandas
        grdDocumentosView.OptionsView.ShowBands = False

        ' Mostramos el Grid
        grdDocumentos.Visible = True
    End Sub

    Private Sub grdDocumentosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDocumentosView.KeyDown
        Dim Result As MsgBoxResult
        Dim sSql As String

        Dim view As BandedGridView
        view = TryCast(sender, BandedGridView)

        If (e.KeyCode = Keys.Delete) Then
            If view.RowCount = 0 Then
                Exit Sub
            End If

            Result = objMsgBoxVoz.Show("¿Desea Desvincular la Factura Nº: " & view.GetFocusedRowCellValue("strNumFactura") & "?", False, True, False, "", "")

            ' Si el usuario ha elegido la respuesta SI desvinculamos la Factura
            If (Result = MsgBoxResult.Yes) Then
                sSql = "UPDATE FacProveedores SET numIdVehiculoVin=0 WHERE strNumFactura='" & Convert.ToString(view.GetFocusedRowCellValue("strNumFactura")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                ' Campos a rellenar en la SlueGrid
                sSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva FROM FacProveedores WHERE numIdVehiculoVin=0 ORDER BY strNumFactura DESC"

                ' Llamamos al método para que nos rellene los datos en el SlueGrid
                objSlueGrid.CargarDocSlue(slueDocPendientesView,
                             slueDocPendientes, sSql, "strNumFactura", "Factura",
                             "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

                ' Cargamos las facturas vinculadas
                CargarFacturasVinculadas()
            End If
        End If
    End Sub

    Private Sub cmdVincularVto_Click(sender As System.Object, e As System.EventArgs) Handles cmdVincularVto.Click
        If (txtIdCV.EditValue = 0) Then
            objMsgBoxVoz.Show("Seleccione un Vehículo", False, False, False, "", "")
            Exit Sub
        End If

        ' Comprobamos que hayan elegido un documento en el slueGrid
        If slueVtoPendientes.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Documento", False, False, False, "", "")
            slueVtoPendientes.ShowPopup()
            Exit Sub
        End If

        ' Construimos la instrucción de Sql para Actualizar el ID del vehículo en la tabla de Vencimientos
        lSql = ("UPDATE VtosProveedores SET numIdVehiculoVin=" & txtIdCV.EditValue & " WHERE strNumRecibo='" & slueVtoPendientes.Text.Replace("'", "''") & "'")
        objFunciones.ExecuteSql(lSql)

        ' SlueGrid Vencimientos Proveedores
        lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, " &
               "VtosProveedores.numImporteVto, VtosProveedores.strNombre, " &
               "VtosProveedores.strNumFactura, FacProveedores.strObserva, " &
               "VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor " &
               "FROM VtosProveedores INNER JOIN FacProveedores " &
               "ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura " &
               "WHERE VtosProveedores.numIdVehiculoVin=0 " &
               "ORDER BY VtosProveedores.fecFechaVto DESC"

        ' Llamamos al método para que nos rellene los datos en el SlueGrid
        objSlueGrid.CargarDocSlue(slueVtoPendientesView,
                     slueVtoPendientes, lSql, "strNumRecibo", "Nº Recibo",
                     "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")

        CargarVtosVinculadas()

    End Sub

    Private Sub CargarVtosVinculadas()
        Dim ds As New DataSet               'DataSet Virtual para Gestionar los Datos Temporalmente
        Dim oDiseñoGrid As DiseñoGrid
        oDiseñoGrid = New DiseñoGrid

        ' Columnas a mostrar en el grid
        lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, " &
                "VtosProveedores.numImporteVto, VtosProveedores.strNombre, " &
                "VtosProveedores.strNumFactura, FacProveedores.strObserva, " &
                "VtosProveedores.fecFechaFactura, dbo.VtosProveedores.numImporteVto / 1.21 AS nBaseImp " &
                "FROM VtosProveedores INNER JOIN FacProveedores " &
                "ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura " &
                "WHERE VtosProveedores.numIdVehiculoVin=" & txtIdCV.EditValue

        ' Columnas a Cargar en el Grid. Resto de columnas Ocultas.
        oDiseñoGrid.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "100", "Texto"}, {"Fecha Factura", "fecFechaFactura", "100", "Fecha"}, {"Nº Recibo", "strNumRecibo", "120", "Texto"}, {"Fecha Vto.", "fecFechaVto", "100", "Fecha"}, {"Importe", "numImporteVto", "110", "Importe"}, {"B. Imponible", "nBaseImp", "110", "Importe"}, {"Evento", "strObserva", "350", "Texto"}, {"Proveedor", "strNombre", "350", "Texto"}}

        ' Llamamos al método para que nos cree las columnas del grid
        GridVtosPro.DataSource = objDesignerGridBand.CrearColumnasGrid(GridVtosPro, GridVtosProView,
                                      "Vencimientos Proveedores", oDiseñoGrid.sDatosGridView, "Vencimientos Proveedores",
                                      "VtosProveedores", lSql, False, bPrimeraVezVto, False, False, False)

        ' Marcamos que ha entrado 1ª vez y creará el nuevo diseño de columnas
        bPrimeraVezVto = True

        ' Preparamos el sumatorio del grid
        GridVtosProView.Columns("numImporteVto").Summary.Clear()
        GridVtosProView.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:n2}")})
        GridVtosProView.Columns("nBaseImp").Summary.Clear()
        GridVtosProView.Columns("nBaseImp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nBaseImp", "{0:n2}")})
        ' Pintamos las líneas de Totales en el Grid
        GridVtosProView.OptionsView.ShowFooter = True

        ' Ocultamos Bandas
        GridVtosProView.OptionsView.ShowBands = False

        ' Mostramos el Grid
        GridVtosPro.Visible = True
    End Sub

    Private Sub GridVtosProView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridVtosProView.KeyDown
        Dim Result As MsgBoxResult
        Dim sSql As String

        Dim view As BandedGridView
        view = TryCast(sender, BandedGridView)

        If (e.KeyCode = Keys.Delete) Then
            If view.RowCount = 0 Then
                Exit Sub
            End If

            Result = objMsgBoxVoz.Show("¿Desea Desvincular el Recibo Nº: " & view.GetFocusedRowCellValue("strNumRecibo") & "?", False, True, False, "", "")

            ' Si el usuario ha elegido la respuesta SI desvinculamos el Recibo
            If (Result = MsgBoxResult.Yes) Then
                sSql = "UPDATE VtosProveedores SET numIdVehiculoVin=0 WHERE strNumRecibo='" & Convert.ToString(view.GetFocusedRowCellValue("strNumRecibo")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                ' SlueGrid Vencimientos Proveedores
                sSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, " &
                        "VtosProveedores.numImporteVto, VtosProveedores.strNombre, " &
                        "VtosProveedores.strNumFactura, FacProveedores.strObserva, " &
                        "VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor " &
                        "FROM VtosProveedores INNER JOIN FacProveedores " &
                        "ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura " &
                        "WHERE VtosProveedores.numIdVehiculoVin=0 " &
                        "ORDER BY VtosProveedores.fecFechaVto DESC"

                ' Llamamos al método para que nos rellene los datos en el SlueGrid
                objSlueGrid.CargarDocSlue(slueVtoPendientesView,
                               slueVtoPendientes, sSql, "strNumRecibo", "Nº Recibo",
                               "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")

                ' Cargamos los Vencimientos vinculados
                CargarVtosVinculadas()

            End If
        End If

    End Sub

    Private Sub grdDocumentosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDocumentosView.CellValueChanged
        Dim view As BandedGridView
        Dim sSql As String = Nothing

        view = TryCast(sender, BandedGridView)

        ' Obtenemos el Tipo de dato
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"),
                Type.GetType("System.DateTime")
                sSql = "UPDATE FacProveedores SET " & e.Column.FieldName & "='" &
                        objFunciones.CaracterNoValido(e.Value) & "' WHERE strNumFactura ='" &
                        Convert.ToString(view.GetRowCellValue(e.RowHandle, "strNumFactura")).Replace("'", "''") & "'"
        End Select

        objFunciones.ExecuteSql(sSql)
    End Sub

End Class
