Imports System.IO

' Reglas de almacén (tablas Almacen<n> por almacén), movimientos de referencias y de clientes/proveedores,
' descuentos especiales y líneas de asiento.
Partial Public Class clsFunciones

    ' Crea la fila de la referencia en Almacen<nAlmacen> con existencias a cero si aún no existe.
    Public Sub AltaAlmacen(ByVal nAlmacen As Object, ByVal sRef As Object)
        Dim n As Integer = CInt(QuitarNuloN(nAlmacen))
        If n <= 0 OrElse QuitarNulo(sRef) = "" Then Exit Sub
        If Tabla("SELECT IdArticulo FROM Almacen" & n & " WHERE IdArticulo=@p0", QuitarNulo(sRef)).Rows.Count = 0 Then
            Ejecutar("INSERT INTO Almacen" & n & " (numIdAlmacen,IdArticulo,numStock,numAlquiladasVen,numAlquiladasCom,nDisponibleEans," &
                     "nAgendaPend,nReparaciones,numEnRevision) VALUES (@p0,@p1,0,0,0,0,0,0,0)", n, QuitarNulo(sRef))
        End If
    End Sub

    ' Suma a las columnas de Almacen<nAlmacen> de la referencia: {columna, cantidad, columna, cantidad...}.
    Private Sub SumarAlmacen(ByVal nAlmacen As Object, ByVal sRef As Object, ByVal ParamArray columnas() As Object)
        Dim n As Integer = CInt(QuitarNuloN(nAlmacen))
        If n <= 0 OrElse QuitarNulo(sRef) = "" Then Exit Sub
        AltaAlmacen(n, sRef)
        Dim sSet As String = "", valores As New List(Of Object) From {QuitarNulo(sRef)}
        For i As Integer = 0 To columnas.Length - 1 Step 2
            valores.Add(CDec(QuitarNuloN(columnas(i + 1))))
            sSet &= If(sSet = "", "", ",") & columnas(i) & "=" & columnas(i) & "+@p" & (valores.Count - 1)
        Next
        Ejecutar("UPDATE Almacen" & n & " SET " & sSet & " WHERE IdArticulo=@p0", valores.ToArray())
    End Sub

    ' Compra-venta: ENTRADA suma y SALIDA resta a las existencias y a lo disponible la diferencia
    ' entre la cantidad nueva y la que ya estaba movida (nCantidadAnterior).
    Public Sub MoverAlmacenCompraVenta(ByVal sTipo As String, ByVal sRef As Object, Optional ByVal nAlmacen As Object = 1,
                                       Optional ByVal nCantidad As Object = 0, Optional ByVal nCantidadAnterior As Object = 0)
        Dim d As Decimal = CDec(QuitarNuloN(nCantidad)) - CDec(QuitarNuloN(nCantidadAnterior))
        If UCase(sTipo) = "SALIDA" Then d = -d
        If d <> 0 Then SumarAlmacen(nAlmacen, sRef, "numStock", d, "nDisponibleEans", d)
    End Sub

    ' Cambio de cantidad en una línea ya guardada de sTablaCon: mueve la diferencia con la cantidad guardada.
    ' Las compras suman y las ventas restan; una línea de factura que viene de un albarán no mueve (ya movió el albarán).
    ' Solo mueven los artículos de compra-venta.
    Public Sub MoverAlmacenMODIFICAR(ByVal sTipoDoc As String, ByVal nAlmacen As Object, ByVal nCantidad As Object, ByVal sRef As Object,
                                     ByVal nDto As Object, ByVal nPrecio As Object, ByVal sNumDoc As String, ByVal sTablaCon As String,
                                     ByVal sCampoDoc As String, ByVal sCampoIdLinea As String, ByVal nIdLinea As Object,
                                     Optional ByVal sNumDocOrigen As String = "", Optional ByVal nIdLineaOrigen As Object = 0,
                                     Optional ByVal bAlquiler As Boolean = False)
        If sTipoDoc.StartsWith("Factura") AndAlso (QuitarNulo(sNumDocOrigen) <> "" OrElse QuitarNuloN(nIdLineaOrigen) <> 0) Then Exit Sub
        If Not CBool(Vinculo("Articulos", "bolCompraVenta", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)) Then Exit Sub
        Dim nAnterior As Object = Escalar("SELECT numCantidad FROM " & sTablaCon & " WHERE " & sCampoIdLinea & "=@p0 AND " & sCampoDoc & "=@p1",
                                          ValorClave(nIdLinea, 0), sNumDoc)
        Dim bCompra As Boolean = sTipoDoc.IndexOf("Compra", StringComparison.OrdinalIgnoreCase) >= 0
        MoverAlmacenCompraVenta(If(bCompra, "ENTRADA", "SALIDA"), sRef, nAlmacen, nCantidad, nAnterior)
    End Sub

    ' Alquiler: la salida pasa unidades a alquiladas y las quita de lo disponible; la devolución lo deshace.
    ' Con COMPRAS son unidades alquiladas a un proveedor: entran y salen de las existencias.
    Public Sub MoverAlmacenALQUILER(ByVal sTipo As String, ByVal sRef As Object, ByVal nAlmacen As Object, ByVal nCantidad As Object)
        Dim n As Decimal = CDec(QuitarNuloN(nCantidad))
        Dim bDevolucion As Boolean = UCase(sTipo).Contains("DEVOLUCION")
        If bDevolucion Then n = -n
        If UCase(sTipo).Contains("COMPRAS") Then
            SumarAlmacen(nAlmacen, sRef, "numAlquiladasCom", n, "numStock", n, "nDisponibleEans", n)
        Else
            SumarAlmacen(nAlmacen, sRef, "numAlquiladasVen", n, "nDisponibleEans", -n)
        End If
    End Sub

    ' Salida de alquiler de las unidades leídas por EAN en una orden de carga.
    Public Sub MoverAlmacenALQUILER_EANS_SALIDA(ByVal sTipo As String, ByVal sRef As Object, ByVal nAlmacen As Object, ByVal nCantidad As Object)
        Dim n As Decimal = CDec(QuitarNuloN(nCantidad))
        SumarAlmacen(nAlmacen, sRef, "numAlquiladasVen", n, "nDisponibleEans", -n)
    End Sub

    ' Movimientos de la referencia en el almacén para el usuario, en HistoRef_temp. Exis es la cantidad con signo.
    Private Sub MovimientosRef(ByVal sRef As String, ByVal nAlmacen As Object, ByVal sTipoMov As String, ByVal sCab As String, ByVal sCon As String,
                               ByVal sCampoDoc As String, ByVal sPrecio As String, ByVal sNombre As String, ByVal nSigno As Integer, ByVal sFiltro As String)
        Ejecutar("INSERT INTO HistoRef_temp (IDusuario,strReferencia,fecFecha,strNumDocumento,strTipoMov,numCantidad,numPrecio,numPorDto,numNeto," &
                 "numImporte,strNombre,numCdAlmacen,Exis) SELECT @p2,L.strReferencia,C.fecFecha,C." & sCampoDoc & ",@p3,L.numCantidad,L." & sPrecio &
                 ",L.numDto,L." & sPrecio & "*(100-L.numDto)/100,L.numImporte,C." & sNombre & ",L.numCdAlmacen,L.numCantidad*" & nSigno &
                 " FROM " & sCon & " L INNER JOIN " & sCab & " C ON C." & sCampoDoc & "=L." & sCampoDoc &
                 " WHERE L.strReferencia=@p0 AND L.numCdAlmacen=@p1" & sFiltro, sRef, CInt(QuitarNuloN(nAlmacen)), UsuarioNum, sTipoMov)
    End Sub

    Public Sub MovimientosRefAlbCompra(ByVal sRef As String, ByVal nAlmacen As Object)
        MovimientosRef(sRef, nAlmacen, "ALBARÁN COMPRA", "AlbProveedores", "ConAlbProveedores", "strNumAlbaran", "numCoste", "strNomProve", 1, "")
    End Sub

    Public Sub MovimientosRefAlbVenta(ByVal sRef As String, ByVal nAlmacen As Object)
        MovimientosRef(sRef, nAlmacen, "ALBARÁN VENTA", "AlbClientes", "ConAlbClientes", "strNumAlbaran", "numPrecio", "strNomCliente", -1, "")
    End Sub

    Public Sub MovimientosRefFacCompra(ByVal sRef As String, ByVal nAlmacen As Object)
        MovimientosRef(sRef, nAlmacen, "FACTURA COMPRA", "FacProveedores", "ConFacProveedores", "strNumFactura", "numCoste", "strNomProve", 1,
                       " AND (L.sNumAlbaran IS NULL OR L.sNumAlbaran='')")
    End Sub

    Public Sub MovimientosRefFacVenta(ByVal sRef As String, ByVal nAlmacen As Object)
        MovimientosRef(sRef, nAlmacen, "FACTURA VENTA", "FacClientes", "ConFacClientes", "strNumFactura", "numPrecio", "strNomCliente", -1,
                       " AND (L.sNumAlbaran IS NULL OR L.sNumAlbaran='')")
    End Sub

    ' Busca documentos que usan el valor en las tablas {título, tabla, campo, campo del número}, escribe el informe
    ' en la carpeta PDF del usuario (sFichero) y devuelve True si hay alguno.
    Private Function HayMovimientos(ByVal sTitulo As String, ByVal vValor As Object, ByVal sFichero As String, ByVal tablas As String()) As Boolean
        Dim sb As New Text.StringBuilder(sTitulo & vbCrLf & vbCrLf)
        Dim bHay As Boolean
        For i As Integer = 0 To tablas.Length - 1 Step 4
            Dim dt As DataTable = Tabla("SELECT DISTINCT " & tablas(i + 3) & " FROM " & tablas(i + 1) & " WHERE " & tablas(i + 2) & "=@p0", vValor)
            If dt.Rows.Count = 0 Then Continue For
            bHay = True
            sb.AppendLine(tablas(i) & ": " & dt.Rows.Count)
            For Each r As DataRow In dt.Rows
                sb.AppendLine("    " & QuitarNulo(r(0)))
            Next
        Next
        Try
            Dim sRuta As String = RutaLocal(If(objConfig Is Nothing OrElse objConfig.struConfiUsuarios.RutaPDF = "", "C:\Temp", objConfig.struConfiUsuarios.RutaPDF))
            Directory.CreateDirectory(sRuta)
            File.WriteAllText(Path.Combine(sRuta, sFichero), sb.ToString())
        Catch
        End Try
        Return bHay
    End Function

    ' {título, tabla, campo, número} de presupuestos, pedidos, albaranes y facturas: sCon "Con" da las tablas de líneas.
    Private Shared Function Documentos(ByVal sCampo As String, ByVal sCliPro As String, ByVal sCon As String) As String()
        Return {"Presupuestos", sCon & "Pre" & sCliPro, sCampo, "strNumPresupuesto", "Pedidos", sCon & "Ped" & sCliPro, sCampo, "strNumPedido",
                "Albaranes", sCon & "Alb" & sCliPro, sCampo, "strNumAlbaran", "Facturas", sCon & "Fac" & sCliPro, sCampo, "strNumFactura"}
    End Function

    Public Function ControlDeMovimientosCliente(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        Return HayMovimientos("Movimientos del Cliente " & QuitarNulo(nCodigo) & " " & sNombre, ValorClave(nCodigo, 0), "InfoCliente.txt",
                              Documentos("numCdCliente", "Clientes", ""))
    End Function

    Public Function ControlDeMovimientosProve(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        Return HayMovimientos("Movimientos del Proveedor " & QuitarNulo(nCodigo) & " " & sNombre, ValorClave(nCodigo, 0), "InfoProveedor.txt",
                              Documentos("numCdProvedor", "Proveedores", ""))
    End Function

    Public Function ControlDeMovimientosRepre(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        Return HayMovimientos("Movimientos del Comercial " & QuitarNulo(nCodigo) & " " & sNombre, ValorClave(nCodigo, 0), "InfoRepre.txt",
                              Documentos("numCdRepresentante", "Clientes", ""))
    End Function

    Public Function ControlDeMovimientosTranspor(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        Return HayMovimientos("Movimientos del Transportista " & QuitarNulo(nCodigo) & " " & sNombre, ValorClave(nCodigo, 0), "InfoTranspor.txt",
                              Documentos("numCdTransportista", "Clientes", ""))
    End Function

    ' Movimientos de una referencia en las líneas de los documentos marcados (presupuestos, pedidos, albaranes y
    ' facturas de venta y de compra), en las existencias de los almacenes y en sus EAN.
    Public Function ControlDeMovimientosRef(ByVal bPreCli As Boolean, ByVal bPedCli As Boolean, ByVal bAlbCli As Boolean, ByVal bFacCli As Boolean,
                                            ByVal bPrePro As Boolean, ByVal bPedPro As Boolean, ByVal bAlbPro As Boolean, ByVal bFacPro As Boolean,
                                            ByVal bStock As Boolean, ByVal bEan As Boolean, ByVal sRef As String,
                                            Optional ByVal sFichero As String = "", Optional ByVal bSoloContar As Boolean = False) As Boolean
        Dim marcas() As Boolean = {bPreCli, bPedCli, bAlbCli, bFacCli, bPrePro, bPedPro, bAlbPro, bFacPro}
        Dim todas As String() = Documentos("strReferencia", "Clientes", "Con").Concat(Documentos("strReferencia", "Proveedores", "Con")).ToArray()
        Dim lista As New List(Of String)
        For i As Integer = 0 To 7
            If marcas(i) Then lista.AddRange(todas.Skip(i * 4).Take(4).Select(Function(s, j) If(j = 0, s & If(i < 4, " Venta", " Compra"), s)))
        Next
        If bEan Then lista.AddRange({"EAN", "Articulos_Ean", "strReferencia", "strEan"})
        If bStock Then
            For Each r As DataRow In Tabla("SELECT numCdAlmacen FROM Almacenes").Rows
                lista.AddRange({"Existencias Almacén " & QuitarNulo(r(0)), "(SELECT IdArticulo, numStock FROM Almacen" & CInt(QuitarNuloN(r(0))) & " WHERE numStock<>0) A", "IdArticulo", "numStock"})
            Next
        End If
        Return HayMovimientos("Movimientos de la Referencia " & sRef, sRef, If(sFichero = "", "InfoRefe.txt", sFichero), lista.ToArray())
    End Function

    ' Descuento o precio especial del cliente/proveedor (DtosEspeciales) para la referencia; si no hay, para su subfamilia;
    ' si tampoco y bDtoComercial, el descuento comercial de su ficha (numDtoComercial). Pone precio y % en los editores
    ' (salvo bSoloInformar) y el detalle en lblInfo.
    Public Sub ControlDescuentosClientes(ByVal frm As Object, ByVal lblInfo As Object, ByVal sRef As String, ByVal txtPorDto As Object, ByVal txtPrecio As Object,
                                         ByVal sFamilia As Object, ByVal sSubFamilia As Object, ByVal nCodigo As Object, Optional ByVal bDtoComercial As Boolean = True,
                                         Optional ByVal sTipo As String = "Cliente", Optional ByVal sTablaCliPro As String = "Clientes",
                                         Optional ByVal sCampoCodigo As String = "numCdCliente", Optional ByVal bSoloInformar As Boolean = False)
        Dim sInfo As String = ""
        Dim nDto As Object = Nothing, nPrecio As Object = Nothing
        Dim dt As DataTable = Tabla("SELECT numDtoReal, numPrecio, strCondicion FROM DtosEspeciales WHERE numCodigo=@p0 AND sTipo=@p1 AND strReferencia=@p2",
                                    ValorClave(nCodigo, 0), sTipo, QuitarNulo(sRef))
        If dt.Rows.Count > 0 Then
            sInfo = "Especial Referencia"
        ElseIf QuitarNulo(sSubFamilia) <> "" Then
            dt = Tabla("SELECT numDtoReal, numPrecio, strCondicion FROM DtosEspeciales WHERE numCodigo=@p0 AND sTipo=@p1 AND strSubFamilia=@p2 " &
                       "AND (strReferencia IS NULL OR strReferencia='')", ValorClave(nCodigo, 0), sTipo, QuitarNulo(sSubFamilia))
            If dt.Rows.Count > 0 Then sInfo = "Especial SubFamilia " & QuitarNulo(sSubFamilia)
        End If
        If dt.Rows.Count > 0 Then
            nDto = QuitarNuloN(dt.Rows(0)("numDtoReal"))
            If QuitarNuloN(dt.Rows(0)("numPrecio")) <> 0 Then nPrecio = QuitarNuloN(dt.Rows(0)("numPrecio"))
            If QuitarNulo(dt.Rows(0)("strCondicion")) <> "" Then sInfo &= " (" & QuitarNulo(dt.Rows(0)("strCondicion")) & ")"
        ElseIf bDtoComercial Then
            Dim n As Double = QuitarNuloN(Vinculo(sTablaCliPro, "numDtoComercial", sCampoCodigo, nCodigo, NumTipoDato.Numerico, NumTipoDato.Numerico))
            If n <> 0 Then nDto = n : sInfo = "Comercial " & sTipo
        End If
        If nPrecio IsNot Nothing Then sInfo &= "  Precio: " & CStr(nPrecio)
        If nDto IsNot Nothing Then sInfo &= "  Dto.: " & CStr(nDto) & " %"
        If lblInfo IsNot Nothing Then lblInfo.Text = sInfo.Trim()
        If bSoloInformar Then Exit Sub
        If nPrecio IsNot Nothing AndAlso txtPrecio IsNot Nothing Then txtPrecio.EditValue = nPrecio
        If nDto IsNot Nothing AndAlso txtPorDto IsNot Nothing Then txtPorDto.EditValue = nDto
    End Sub

    Public Sub ControlDescuentosProveedores(ByVal frm As Object, ByVal lblInfo As Object, ByVal sRef As String, ByVal txtPorDto As Object, ByVal txtPrecio As Object,
                                            ByVal sFamilia As Object, ByVal sSubFamilia As Object, ByVal nCodigo As Object, Optional ByVal bDtoComercial As Boolean = True,
                                            Optional ByVal sTipo As String = "Proveedor", Optional ByVal sTablaCliPro As String = "Proveedores",
                                            Optional ByVal sCampoCodigo As String = "numCdProveedor", Optional ByVal bSoloInformar As Boolean = False)
        ControlDescuentosClientes(frm, lblInfo, sRef, txtPorDto, txtPrecio, sFamilia, sSubFamilia, nCodigo, bDtoComercial, sTipo, sTablaCliPro, sCampoCodigo, bSoloInformar)
    End Sub

    ' Línea del diario (XDiario) de un asiento; la fecha va como dd/MM/yyyy y los importes con punto decimal.
    Public Sub insertaLineaAsi(ByVal nDebe As Object, ByVal nHaber As Object, ByVal fFecha As Object, ByVal nAsiento As Object, ByVal sDocumento As Object,
                               ByVal sSubCta As Object, ByVal sConcepto As Object, ByVal sTitulo As Object, ByVal sTabla As String, ByVal sSerie As String)
        Ejecutar("INSERT INTO XDiario (ASIEN,FECHA,sDOCUMENTO,SUBCTA,TITULO,CONCEPTO,EURODEBE,EUROHABER,MONEDAUSO,sCLAVE,SERIE,TABLA) " &
                 "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,2,@p8,@p8,@p9)", CLng(QuitarNuloN(nAsiento)), QuitarNuloFecha(fFecha).ToString("dd/MM/yyyy"),
                 QuitarNulo(sDocumento), QuitarNulo(sSubCta), Left(QuitarNulo(sTitulo), 138), QuitarNulo(sConcepto), PuntosXComas(nDebe), PuntosXComas(nHaber), sSerie, sTabla)
    End Sub

End Class
