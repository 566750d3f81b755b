Imports System.Data.SqlClient

' Consultas con los valores como parámetros (@p0, @p1...) sobre la conexión común, para las
' ventanas que escriben SQL nuevo, con lo que comparten sus rejillas (columna de marca, columnas
' editables) y la apertura de un documento desde sus listados.
Module modSqlVentanas

    Private Function ComandoPar(ByVal sSql As String, ByVal aValores() As Object) As SqlCommand
        If Conexion.State = ConnectionState.Broken Then Conexion.Close()
        If Conexion.State = ConnectionState.Closed Then
            If Conexion.ConnectionString = "" Then Conexion.ConnectionString = sConexionString
            Conexion.Open()
        End If
        Dim cmd As New SqlCommand(sSql, Conexion)
        For i As Integer = 0 To aValores.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(aValores(i) Is Nothing, DBNull.Value, aValores(i)))
        Next
        Return cmd
    End Function

    Function TablaPar(ByVal sSql As String, ByVal ParamArray aValores() As Object) As DataTable
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(ComandoPar(sSql, aValores))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Function EjecutarPar(ByVal sSql As String, ByVal ParamArray aValores() As Object) As Integer
        Using cmd As SqlCommand = ComandoPar(sSql, aValores)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Function ValorPar(ByVal sSql As String, ByVal ParamArray aValores() As Object) As Object
        Using cmd As SqlCommand = ComandoPar(sSql, aValores)
            Dim v As Object = cmd.ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Using
    End Function

    ' "U" si el documento ya tiene su fila de totales por grupo estadístico (PartEstad_Total), "I" si no.
    Function AccionPartEstadTotal(ByVal sNumero As String, ByVal sTipoDoc As String) As String
        Return If(CInt(ValorPar("SELECT COUNT(*) FROM PartEstad_Total WHERE strNumDocumento=@p0 AND sTipoDoc=@p1", sNumero, sTipoDoc)) > 0, "U", "I")
    End Function

    ' Valor de un editor para un parámetro: vacío o sin fecha pasa como NULL.
    Function ValorEditor(ByVal v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Return Nothing
        Return v
    End Function

    ' Fecha para el texto de una consulta: entre comillas y en formato ISO, o NULL si no hay fecha.
    Function FechaSql(ByVal valor As Object) As String
        If Not IsDate(valor) Then Return "NULL"
        Return "'" & CDate(valor).ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
    End Function

    ' Fuente de las celdas de una línea por nombre y tamaño: se crea una vez y sirve en cada pintado.
    Private ReadOnly dicFuentesDescri As New Dictionary(Of String, System.Drawing.Font)

    Function FuenteDescri(ByVal sNombre As String, ByVal nSize As Integer) As System.Drawing.Font
        Dim sClave As String = sNombre & "|" & nSize
        If Not dicFuentesDescri.ContainsKey(sClave) Then dicFuentesDescri(sClave) = New System.Drawing.Font(sNombre, nSize)
        Return dicFuentesDescri(sClave)
    End Function

    ' Marca de "no disponible" en GIF para las columnas de imagen de las rejillas: se hace una vez.
    Private bytMarcaNoDisponible As Byte()

    Function MarcaNoDisponible() As Byte()
        If bytMarcaNoDisponible Is Nothing Then
            Using marca As System.Drawing.Image = My.Resources.NoDisponibles
                bytMarcaNoDisponible = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(marca, System.Drawing.Imaging.ImageFormat.Gif)
            End Using
        End If
        Return bytMarcaNoDisponible
    End Function

    ' Añade al principio la columna de marca bolSelected con todas las filas a bMarcado.
    Function ConMarca(ByVal dt As DataTable, ByVal bMarcado As Boolean) As DataTable
        dt.Columns.Add("bolSelected", GetType(Boolean)).SetOrdinal(0)
        For Each r As DataRow In dt.Rows
            r("bolSelected") = bMarcado
        Next
        Return dt
    End Function

    ' Quita la selección de las filas seleccionadas de la vista a partir de la posición nDesde, para que
    ' sólo queden seleccionadas las ya borradas.
    Sub DeseleccionarDesde(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal nDesde As Integer)
        Dim nFilas() As Integer = view.GetSelectedRows()
        For nCont As Integer = nDesde To nFilas.Length - 1
            view.UnselectRow(nFilas(nCont))
        Next
    End Sub

    ' Crea las columnas de la vista y deja editables sólo las que bEditable acepta.
    Sub ColumnasEditables(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal bEditable As Func(Of String, Boolean))
        view.PopulateColumns()
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            col.OptionsColumn.AllowEdit = bEditable(col.FieldName)
        Next
    End Sub

    ' Abre el documento sNum en su ventana. sTipo empieza por Presupuesto, Pedido, Albarán o
    ' Factura, y si lleva "Prove" o "Compra" es de proveedor.
    Sub AbrirDocumento(ByVal sTipo As String, ByVal sNum As String)
        Dim bCompra As Boolean = sTipo.IndexOf("Prove", StringComparison.OrdinalIgnoreCase) >= 0 OrElse sTipo.IndexOf("Compra", StringComparison.OrdinalIgnoreCase) >= 0
        Funciones.clsFunciones.sItemBuscarKeyDown = sNum
        If sTipo.StartsWith("Presupuesto") Then
            If bCompra Then AbrirPresupuestoCompra(frmPresupuestosProve, True) Else AbrirPresupuestoVenta(frmPresupuestosClientes, True)
        ElseIf sTipo.StartsWith("Pedido") Then
            If bCompra Then AbrirPedidoCompra(frmPedidosProve, True) Else AbrirPedidoVenta(frmPedidosClientes, True)
        ElseIf sTipo.StartsWith("Albar") Then
            If bCompra Then AbrirAlbaranCompra(frmAlbaranesProve, True) Else AbrirAlbaranVenta(frmAlbaranesClientes, True)
        ElseIf sTipo.StartsWith("Factura") Then
            If bCompra Then AbrirFacturaCompra(frmFacturasProve, True) Else AbrirFacturaVenta(frmFacturasClientes, True)
        End If
    End Sub
End Module
