''' <summary>
''' Lets the user pick a quote linked to a sales order: on load, a grid lists the distinct quotes
''' recorded against sNumPedido, with their dates, customer and notes. Double-clicking a row passes
''' its quote number to frmPedidosClientes.sNumPresuIgualar and closes the form. sNumPedido must be
''' set before the form loads, because the query is built from it.
''' </summary>
Public Class frmSelecPresuPedido
    Public sNumPedido As String

    Private Sub frmSelecPresuPedido_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        CargaPresupuestosPedido()
    End Sub

    Private Sub CargaPresupuestosPedido()
        Dim objGrid = New Funciones.DiseñoGrid()
        ' Single quotes are doubled so the order number stays inside the SQL literal. DISTINCT
        ' merges order lines sharing a quote, and the empty-string test drops lines without one.
        Dim sSQL = "SELECT DISTINCT ConPedClientes.sNumPresupuesto, PreClientes.fecFecha, PreClientes.fecFechaEntrega, PreClientes.fecFechaSolicitud, PreClientes.strNomCliente, PreClientes.strObserva, PreClientes.memNotas FROM ConPedClientes INNER JOIN PreClientes ON ConPedClientes.sNumPresupuesto = PreClientes.strNumPresupuesto WHERE ConPedClientes.strNumPedido = '" & Replace(Me.sNumPedido, "'", "''") & "' AND ConPedClientes.sNumPresupuesto <> ''"

        ' Each row gives caption, source column, width and display type.
        objGrid.sDatosGridView = New String(,) _
        {{"Nº Presupuesto", "sNumPresupuesto", "120", "Texto"},
            {"Nombre", "strNomCliente", "150", "Texto"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
            {"Evento", "strObserva", "300", "Memo"},
            {"Notas", "memNotas", "400", "Memo"}}

        Me.grdAuxiliar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdAuxiliar, Me.grdAuxiliarView, "Presupuestos Ventas", objGrid.sDatosGridView, "Presupuestos Ventas", "PreClientes", sSQL, False, False, False, False, False, Nothing)
    End Sub

    Private Sub grdAuxiliarView_DoubleClick(sender As Object, e As EventArgs) Handles grdAuxiliarView.DoubleClick
        frmPedidosClientes.sNumPresuIgualar = CStr(Me.grdAuxiliarView.GetFocusedRowCellValue("sNumPresupuesto"))
        Me.Close()
    End Sub
End Class
