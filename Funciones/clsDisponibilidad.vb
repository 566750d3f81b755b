' Disponibilidad del material de alquiler (tabla ControlDisponibles): una fila por día de uso de cada
' línea de documento, con la cantidad en la columna del tipo de documento.
Public Class clsDisponibilidad

    ' Columnas de número de documento, cantidad y línea de cada tipo de documento.
    Private Function Columnas(ByVal sTipoDoc As String) As String()
        Select Case sTipoDoc
            Case "Presupuesto" : Return {"strNumPresupuesto", "numPresupuestadas", "nIdLinPresupuesto"}
            Case "Pedido" : Return {"strNumPedido", "numPedidas", "nIdLinPedido"}
            Case "Albarán" : Return {"strNumAlbaran", "numAlquiladas", "nIdLinAlbaran"}
            Case "PedidoCompra", "PedidoProve" : Return {"strNumPedidoProve", "numPedidasProve", "nIdLinPedidoProve"}
            Case "AlbaránCompra", "AlbaránProve" : Return {"strNumAlbaranProve", "numAlquiladasProve", "nIdLinAlbaranProve"}
        End Select
        Throw New ArgumentException("Tipo de documento sin disponibilidad: " & sTipoDoc)
    End Function

    ' sAccion: CREAR añade los días de la línea, MODIFICAR los rehace y ELIMINAR los quita.
    ' lstProcesos (lista de procesos del formulario, opcional) recibe una línea con lo hecho.
    Public Sub CrearDisponibilidad(ByVal sTipoDoc As String, ByVal sNumDoc As Object, ByVal sRef As Object, ByVal nIdLinea As Object, ByVal nAlmacen As Object,
                                   ByVal fInicio As Object, ByVal fFin As Object, ByVal nCantidad As Object, ByVal sAccion As String,
                                   Optional ByVal lstProcesos As Object = Nothing)
        Dim c() As String = Columnas(sTipoDoc)
        Dim sNum As String = objFun.QuitarNulo(sNumDoc), sReferencia As String = objFun.QuitarNulo(sRef)
        If sAccion <> "CREAR" Then
            objFun.Ejecutar("DELETE FROM ControlDisponibles WHERE " & c(0) & "=@p0 AND " & c(2) & "=@p1 AND strReferencia=@p2", sNum, CLng(objFun.QuitarNuloN(nIdLinea)), sReferencia)
        End If
        If sAccion <> "ELIMINAR" AndAlso IsDate(fInicio) Then
            Dim dtArt As DataTable = objFun.Tabla("SELECT strDescripcion, bNoControlDispo FROM Articulos WHERE strReferencia=@p0", sReferencia)
            Dim sDescri As String = "", sDispo As String = "SI"
            If dtArt.Rows.Count > 0 Then
                sDescri = objFun.QuitarNulo(dtArt.Rows(0)("strDescripcion"))
                If objFun.QuitarNuloN(dtArt.Rows(0)("bNoControlDispo")) <> 0 Then sDispo = "NO"
            End If
            Dim dDia As Date = CDate(fInicio).Date, dFin As Date = If(IsDate(fFin), CDate(fFin).Date, dDia)
            Do While dDia <= dFin
                objFun.Ejecutar("INSERT INTO ControlDisponibles (numID, fecFecha, strReferencia, strDescripcion, nIdAlmacen, sDispo, " & String.Join(", ", c) & ") " &
                                "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7 FROM ControlDisponibles",
                                dDia, sReferencia, sDescri, CInt(objFun.QuitarNuloN(nAlmacen)), sDispo, sNum, objFun.QuitarNuloN(nCantidad), CLng(objFun.QuitarNuloN(nIdLinea)))
                dDia = dDia.AddDays(1)
            Loop
        End If
        If lstProcesos IsNot Nothing Then lstProcesos.Items.Add("Disponibilidad " & sAccion & ": " & sReferencia)
    End Sub

    ' Quita la disponibilidad de todas las líneas del documento.
    Public Sub EliminarDisponibilidad(ByVal sTipoDoc As String, ByVal sNumDoc As Object)
        objFun.Ejecutar("DELETE FROM ControlDisponibles WHERE " & Columnas(sTipoDoc)(0) & "=@p0", objFun.QuitarNulo(sNumDoc))
    End Sub

End Class
