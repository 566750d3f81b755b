' Eliminar clientes sin movimientos: lista los que ningún documento ni vencimiento nombra y borra los
' marcados con sus datos propios. Los proveedores (frmEliminarProveedores) y las referencias
' (frmRefSinMovimientos) cambian la tabla, sus usos y sus datos propios.
Public Class frmEliminarClientes
    Protected sTabla As String = "Clientes"
    Protected sClave As String = "numCdCliente"
    Protected sNombre As String = "strNombre"
    Protected sQue As String = "Clientes"
    ' Tabla.campo que usan el código; mientras alguno lo use no se lista
    Protected aUsos() As String = {"PreClientes.numCdCliente", "PedClientes.numCdCliente", "AlbClientes.numCdCliente", "FacClientes.numCdCliente", "VtosClientes.numCdCliente"}
    ' Tabla.campo de los datos propios que se borran con él
    Protected aPropios() As String = {"DomEnvioClien.numCdCliente", "ClientesArticulos.numCdCliente"}
    Private dtDatos As DataTable

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Dim sSql As String = "SELECT t." & sClave & ", t." & sNombre & " FROM " & sTabla & " t WHERE " &
            String.Join(" AND ", aUsos.Select(Function(u) "NOT EXISTS (SELECT " & u.Split("."c)(1) & " FROM " & u.Split("."c)(0) & " x WHERE x." & u.Split("."c)(1) & "=t." & sClave & ")")) &
            " ORDER BY t." & sClave
        dtDatos = ConMarca(TablaPar(sSql), False)
        GridDatos.DataSource = dtDatos
        lblInfo.Text = dtDatos.Rows.Count & " " & sQue & " sin Movimientos"
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If dtDatos Is Nothing Then Exit Sub
        GridDatosView.CloseEditor()
        GridDatosView.UpdateCurrentRow()
        Dim aSel() As DataRow = dtDatos.Select("bolSelected=True")
        If aSel.Length = 0 Then Exit Sub
        If objMsgBoxVoz.Show("¿Desea Eliminar " & aSel.Length & " " & sQue & "?", False, True, False, "", "") <> vbYes Then Exit Sub
        For Each r As DataRow In aSel
            For Each u As String In aPropios
                EjecutarPar("DELETE FROM " & u.Split("."c)(0) & " WHERE " & u.Split("."c)(1) & "=@p0", r(sClave))
            Next
            EjecutarPar("DELETE FROM " & sTabla & " WHERE " & sClave & "=@p0", r(sClave))
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sQue.ToUpper(), CStr(r(sClave)), "BAJA" & vbNewLine & CStr(r(sClave)) & " - " & objFunciones.QuitarNulo(r(sNombre)))
        Next
        btnBuscar.PerformClick()
    End Sub
End Class
