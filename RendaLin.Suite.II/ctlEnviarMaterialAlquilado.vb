Imports System.Data.SqlClient

' Envío del material que un evento tiene fuera a otro evento: la rejilla lista lo que salió con el
' pedido sNumPedido (se marca y se ajusta la cantidad); la página 0 elige el evento destino entre
' los activos y la página 1 recoge los datos de un evento nuevo. frmControlEventos hace el envío
' al pulsar Aceptar (ClickAceptar) y vuelve a su lista con ClickSalir.
Public Class ctlEnviarMaterialAlquilado

    Public Event ClickAceptar()
    Public Event ClickSalir()

    ' Pedido de origen al cargar; después, el pedido del evento destino elegido.
    Public sNumPedido As String = ""
    Private sPedidoOrigen As String = ""

    Private Sub ctlEnviarMaterialAlquilado_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub
        objSlueGrid.CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        slueGrupos.EditValue = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM
        slueUsuario.EditValue = objFunciones.UsuarioNum
    End Sub

    ' Carga lo que sigue fuera con el pedido sNumPedido y los eventos activos a los que enviarlo.
    Public Sub CargarOrdenAlquilada()
        sPedidoOrigen = sNumPedido
        sNumPedido = ""
        lblEventoSelec.Text = ""
        Dim dt As DataTable = Consultar("SELECT numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, strEan, strLote, bolConfirCantLaser, numSalidas FROM OrdenesCargaEAN WHERE strNumPedido=@pedido AND numSalidas<>0 ORDER BY strReferencia")
        For Each col As DataColumn In dt.Columns
            col.ReadOnly = col.ColumnName <> "numSalidas"
        Next
        dt.Columns.Add("bolSelected", GetType(Boolean)).DefaultValue = False
        For Each dr As DataRow In dt.Rows
            dr("bolSelected") = False
        Next
        dt.Columns("bolSelected").SetOrdinal(0)
        GridAlquilado.DataSource = dt
        grdEventos.DataSource = Consultar("SELECT DISTINCT OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin " &
            "FROM OrdenesCargaEAN INNER JOIN PedClientes ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido INNER JOIN CRM_Eventos ON CRM_Eventos.numID = PedClientes.numIdEvento " &
            "WHERE OrdenesCargaEAN.numSalidas<>0 AND OrdenesCargaEAN.strNumPedido<>@pedido ORDER BY OrdenesCargaEAN.strNumPedido DESC")
        ccDeFecha.EditValue = Today
        ccAFecha.EditValue = Today
        cmdAceptaEvento.Visible = True
        NavigationFrame1.SelectedPageIndex = 0
    End Sub

    Private Function Consultar(ByVal sSql As String) As DataTable
        Dim dt As New DataTable
        Using cmd As New SqlCommand(sSql, Conexion)
            cmd.Parameters.AddWithValue("@pedido", sPedidoOrigen)
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Private Sub grdEventosView_DoubleClick(sender As Object, e As EventArgs) Handles grdEventosView.DoubleClick
        Dim sPedido As String = objFunciones.QuitarNulo(grdEventosView.GetFocusedRowCellValue("strNumPedido"))
        If sPedido = "" Then Exit Sub
        sNumPedido = sPedido
        lblEventoSelec.Text = "DESTINO: " & grdEventosView.GetFocusedRowCellValue("strNombreCliente") & " (" & grdEventosView.GetFocusedRowCellValue("sLugar") & ")  Pedido " & sPedido
    End Sub

    Private Sub cmdExistente_Click(sender As Object, e As EventArgs) Handles cmdExistente.Click
        NavigationFrame1.SelectedPageIndex = 0
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        NavigationFrame1.SelectedPageIndex = 1
    End Sub

    Private Sub cmdAceptaEvento_Click(sender As Object, e As EventArgs) Handles cmdAceptaEvento.Click
        RaiseEvent ClickAceptar()
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        RaiseEvent ClickSalir()
    End Sub

End Class
