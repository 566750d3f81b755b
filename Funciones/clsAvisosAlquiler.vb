' Avisos del material de alquiler (tabla AvisosAlquiler): una fila por documento con el pendiente que
' tiene (presupuesto confirmado, salida, devolución, recogida o entrega a proveedor, nota).
' Cada llamada rehace el aviso del documento; bModificado lo marca como documento modificado.
Public Class clsAvisosAlquiler

    ' Campo de fecha del aviso: de inicio (salidas) o de fin (devoluciones), según la configuración del usuario.
    Private Function CampoFecha(ByVal bFin As Boolean) As String
        With objConfig.struConfiUsuarios
            If .UsarFechaRecyDev Then Return If(bFin, "fecFechaDevolucion", "fecFechaRecogida")
            If .UtilFechaMyD Then Return If(bFin, "fecFechaDesMontaje", "fecFechaMontaje")
            Return If(bFin, "fecFechaEntrega", "fecFechaSolicitud")
        End With
    End Function

    Public Sub PresupuestosConfirmados(ByVal sNumDoc As Object, Optional ByVal bModificado As Boolean = False)
        Aviso(sNumDoc, "bPresuConfirmados", "PreClientes", "strNumPresupuesto", "strNomCliente", CampoFecha(False), bModificado,
              "SELECT COUNT(*) FROM PreClientes WHERE strNumPresupuesto=@p0 AND bolAlquiler=1 AND strEstado='Confirmado'")
    End Sub

    ' Pedido con material por salir. Con orden de carga, bLeidos indica que está toda leída y
    ' bFaltanLeer que está leída en parte.
    Public Sub PedidosClientes(ByVal sNumDoc As Object, Optional ByVal bModificado As Boolean = False)
        Dim sNum As String = objFun.QuitarNulo(sNumDoc)
        Dim dt As DataTable = objFun.Tabla("SELECT COUNT(*) AS nFilas, SUM(numCantidad) AS nCanti, SUM(numLeidos) AS nLeidos, SUM(numSalidas) AS nSalidas FROM OrdenesCargaEAN WHERE strNumPedido=@p0", sNum)
        Dim r As DataRow = dt.Rows(0), nCanti As Double = objFun.QuitarNuloN(r("nCanti")), nLeidos As Double = objFun.QuitarNuloN(r("nLeidos"))
        Dim sPendiente As String = If(objFun.QuitarNuloN(r("nFilas")) > 0,
            "SELECT CASE WHEN " & objFun.PuntosXComas(objFun.QuitarNuloN(r("nSalidas"))) & "<" & objFun.PuntosXComas(nCanti) & " THEN 1 ELSE 0 END",
            "SELECT COUNT(*) FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido=ConPedClientes.strNumPedido WHERE PedClientes.strNumPedido=@p0 AND PedClientes.bolAlquiler=1 AND ConPedClientes.numServidas<ConPedClientes.numCantidad")
        Aviso(sNum, "bSalidasPend", "PedClientes", "strNumPedido", "strNomCliente", CampoFecha(False), bModificado, sPendiente,
              nCanti > 0 AndAlso nLeidos >= nCanti, nLeidos > 0 AndAlso nLeidos < nCanti)
    End Sub

    Public Sub DevolAlbaranVenta(ByVal sNumDoc As Object, Optional ByVal bModificado As Boolean = False)
        Aviso(sNumDoc, "bDevolPend", "AlbClientes", "strNumAlbaran", "strNomCliente", CampoFecha(True), bModificado,
              "SELECT COUNT(*) FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND numDevAlq<numCantidad AND strReferencia<>'.'")
    End Sub

    ' Con orden de carga, el albarán queda pendiente de devolución mientras el pedido tenga material fuera.
    Public Sub DevolucionOrdenesCarga(ByVal sNumPedido As Object, ByVal sNumAlbaran As Object, Optional ByVal bModificado As Boolean = False)
        If objFun.QuitarNulo(sNumAlbaran) = "" Then Exit Sub
        Aviso(sNumAlbaran, "bDevolPend", "AlbClientes", "strNumAlbaran", "strNomCliente", CampoFecha(True), bModificado,
              "SELECT COUNT(*) FROM OrdenesCargaEAN WHERE strNumPedido=@p1 AND numSalidas>0", objFun.QuitarNulo(sNumPedido))
    End Sub

    ' Pedido a proveedor (subalquiler) con material por recoger.
    Public Sub SalidasPendientesProve(ByVal sNumDoc As Object, Optional ByVal bModificado As Boolean = False)
        Aviso(sNumDoc, "bRecogidasPend", "PedProveedores", "strNumPedido", "strNomProve", "fecFechaSolicitud", bModificado,
              "SELECT COUNT(*) FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido=ConPedProveedores.strNumPedido " &
              "WHERE PedProveedores.strNumPedido=@p0 AND PedProveedores.bolAlquiler=1 AND ConPedProveedores.numServidas<ConPedProveedores.numCantidad")
    End Sub

    ' Albarán de proveedor con material por devolverle.
    Public Sub DevolPendientesProve(ByVal sNumDoc As Object, Optional ByVal bModificado As Boolean = False)
        Aviso(sNumDoc, "bEntregasPend", "AlbProveedores", "strNumAlbaran", "strNomProve", "fecFechaEntrega", bModificado,
              "SELECT COUNT(*) FROM ConAlbProveedores WHERE strNumAlbaran=@p0 AND numDevAlq<numCantidad")
    End Sub

    ' Pedido a proveedor pendiente, por su fecha de devolución o recogida.
    Public Sub InfoDevolPendientesPedProve(ByVal sNumDoc As Object, Optional ByVal bModificado As Boolean = False)
        Aviso(sNumDoc, "bFecDevRecoPend", "PedProveedores", "strNumPedido", "strNomProve", "fecFechaEntrega", bModificado,
              "SELECT COUNT(*) FROM ConPedProveedores WHERE strNumPedido=@p0 AND numServidas<numCantidad")
    End Sub

    ' Nota de alquiler (NotasAlquier) del día fFecha.
    Public Sub Avisos(ByVal fFecha As Object, ByVal nIdNota As Object, Optional ByVal bModificado As Boolean = False)
        Dim sNum As String = objFun.QuitarNulo(nIdNota)
        objFun.Ejecutar("DELETE FROM AvisosAlquiler WHERE strNumDocumento=@p0 AND bAvisos=1", sNum)
        Dim dt As DataTable = objFun.Tabla("SELECT memNotas, strUsuario FROM NotasAlquier WHERE numId=@p0", CLng(objFun.QuitarNuloN(nIdNota)))
        If dt.Rows.Count = 0 Then Exit Sub
        Insertar(sNum, "bAvisos", fFecha, dt.Rows(0)("strUsuario"), dt.Rows(0)("memNotas"), 0, bModificado, False, False)
    End Sub

    ' Rehace el aviso sCampo del documento: lo quita y, si sPendiente (SELECT con @p0 = documento) da
    ' más de cero, lo crea con los datos de la cabecera.
    Private Sub Aviso(ByVal sNumDoc As Object, ByVal sCampo As String, ByVal sTabla As String, ByVal sClave As String, ByVal sCampoNombre As String,
                      ByVal sCampoFecha As String, ByVal bModificado As Boolean, ByVal sPendiente As String,
                      Optional ByVal bLeidos As Boolean = False, Optional ByVal bFaltanLeer As Boolean = False, Optional ByVal vExtra As Object = Nothing)
        Dim sNum As String = objFun.QuitarNulo(sNumDoc)
        If sNum = "" Then Exit Sub
        objFun.Ejecutar("DELETE FROM AvisosAlquiler WHERE strNumDocumento=@p0 AND " & sCampo & "=1", sNum)
        If objFun.QuitarNuloN(objFun.Escalar(sPendiente, sNum, vExtra)) <= 0 Then Exit Sub
        Dim dt As DataTable = objFun.Tabla("SELECT " & sCampoFecha & " AS fFecha, " & sCampoNombre & " AS sNombre, strObserva, numIdEvento FROM " & sTabla & " WHERE " & sClave & "=@p0", sNum)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        Insertar(sNum, sCampo, r("fFecha"), r("sNombre"), r("strObserva"), objFun.QuitarNuloN(r("numIdEvento")), bModificado, bLeidos, bFaltanLeer)
    End Sub

    Private Sub Insertar(ByVal sNum As String, ByVal sCampo As String, ByVal fFecha As Object, ByVal sNombre As Object, ByVal sNotas As Object, ByVal nIdEvento As Double,
                         ByVal bModificado As Boolean, ByVal bLeidos As Boolean, ByVal bFaltanLeer As Boolean)
        Dim sEvento As String = objFun.QuitarNulo(objFun.Escalar("SELECT sLugar FROM CRM_Eventos WHERE numID=@p0", nIdEvento))
        objFun.Ejecutar("INSERT INTO AvisosAlquiler (numID, strNumDocumento, fFecha, strNombre, strNotas, sTexto, strEvento, nCdEvento, bDocModificado, bLeidos, bFaltanLeer, " & sCampo & ") " &
                        "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, 1 FROM AvisosAlquiler",
                        sNum, If(IsDate(fFecha), fFecha, Today), objFun.QuitarNulo(sNombre), objFun.QuitarNulo(sNotas),
                        objFun.QuitarNulo(sNombre) & If(sEvento = "", "", " - " & sEvento), sEvento, nIdEvento, bModificado, bLeidos, bFaltanLeer)
    End Sub

End Class
