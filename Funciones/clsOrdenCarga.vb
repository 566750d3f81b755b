' Órdenes de carga de los pedidos de alquiler (tabla OrdenesCargaEAN). Un artículo que confirma la
' cantidad con el lector (bolConfirCantLaser) va en una fila con toda la cantidad; los demás, en una
' fila por unidad, que toma su código EAN al leerse.
Public Class clsOrdenCarga

    ''' <summary>
    ''' Starts with " AND", so it can only be appended after a WHERE clause. It keeps rows that have
    ''' no EAN and have not been read or dispatched, which makes those the only rows
    ''' EliminarReferenciaOrdenCarga may delete.
    ''' </summary>
    Private Const sPendiente As String = " AND ISNULL(strEan, '')='' AND numLeidos=0 AND numSalidas=0"

    ' Crea la orden de carga del pedido con sus líneas, si aún no la tiene.
    Public Sub CrearOrdenCargaEAN(ByVal sNumPedido As Object)
        Dim sNum As String = objFun.QuitarNulo(sNumPedido)
        ' If the order already has any row, nothing is added, so repeated calls are harmless.
        ' Later changes go through the add, remove, increase and decrease methods.
        If objFun.QuitarNuloN(objFun.Escalar("SELECT COUNT(*) FROM OrdenesCargaEAN WHERE strNumPedido=@p0", sNum)) > 0 Then Exit Sub
        ' Lines with zero quantity, articles flagged bolNoPasarOrdenCarga, and references missing
        ' from Articulos (through the INNER JOIN) are left out.
        For Each dr As DataRow In objFun.Tabla("SELECT ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCantidad, ConPedClientes.numCdAlmacen, " &
                                               "ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ConPedClientes.strLote FROM ConPedClientes " &
                                               "INNER JOIN Articulos ON ConPedClientes.strReferencia=Articulos.strReferencia " &
                                               "WHERE ConPedClientes.strNumPedido=@p0 AND Articulos.bolNoPasarOrdenCarga=0 AND ConPedClientes.numCantidad>0", sNum).Rows
            ' Each line goes through AñadirReferenciaOrdenCarga. Two lines of the same
            ' laser-confirmed reference in one warehouse, with 3 and 2 units, end up as one row of
            ' 5. Without the flag they become five rows of 1.
            AñadirReferenciaOrdenCarga(dr("strReferencia"), dr("numCantidad"), dr("strDescripcion"), sNum, dr("numCdAlmacen"), dr("fecFechaInicio"), dr("fecFechaFin"), dr("strLote"))
        Next
        ' The order is marked even when no line qualified and no row was inserted.
        objFun.Ejecutar("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido=@p0", sNum)
    End Sub

    Public Sub AñadirReferenciaOrdenCarga(ByVal sRef As Object, ByVal nCantidad As Object, ByVal sDescripcion As Object, ByVal sNumPedido As Object, ByVal nAlmacen As Object,
                                          ByVal fInicio As Object, ByVal fFin As Object, Optional ByVal sLote As Object = "")
        Dim n As Double = objFun.QuitarNuloN(nCantidad)
        ' A zero or negative quantity adds nothing.
        If n <= 0 Then Exit Sub
        ' The article's bolConfirCantLaser flag decides between one quantity row and one row per
        ' unit.
        If PorCantidad(sRef) Then
            If FilaCantidad(sRef, sNumPedido, nAlmacen) <> 0 Then
                AumentarRefPorCantidadOrdenCarga(sRef, n, sNumPedido, nAlmacen)
            Else
                ' A new quantity row holds the whole amount and has not been loaded yet, so its
                ' read and dispatched counts start at 0.
                Insertar(sRef, n, sDescripcion, sNumPedido, nAlmacen, fInicio, fFin, sLote, "", Nothing, True)
            End If
        Else
            ' Fractional quantities round up, so 2.5 units give three rows of 1.
            For i As Integer = 1 To CInt(Math.Ceiling(n))
                Insertar(sRef, 1, sDescripcion, sNumPedido, nAlmacen, fInicio, fFin, sLote, "", Nothing, False)
            Next
        End If
    End Sub

    ' Quita nCantidad filas aún sin leer de la referencia.
    Public Sub EliminarReferenciaOrdenCarga(ByVal sRef As Object, ByVal nCantidad As Object, ByVal sNumPedido As Object, ByVal nAlmacen As Object)
        ' Newest rows come first, so removal takes the most recently added units. Rows with a
        ' quantity and rows already touched are never chosen.
        Dim dt As DataTable = objFun.Tabla("SELECT numID FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2 AND bolConfirCantLaser=0" & sPendiente & " ORDER BY numID DESC",
                                           objFun.QuitarNulo(sNumPedido), objFun.QuitarNulo(sRef), CInt(objFun.QuitarNuloN(nAlmacen)))
        ' Math.Min stops at the rows available. Asking for 4 with 2 pending deletes 2, and 1.2
        ' rounds up to 2. Zero or a negative amount deletes nothing.
        For i As Integer = 0 To Math.Min(CInt(Math.Ceiling(objFun.QuitarNuloN(nCantidad))), dt.Rows.Count) - 1
            objFun.Ejecutar("DELETE FROM OrdenesCargaEAN WHERE numID=@p0", dt.Rows(i)("numID"))
        Next
    End Sub

    Public Sub AumentarRefPorCantidadOrdenCarga(ByVal sRef As Object, ByVal nCantidad As Object, ByVal sNumPedido As Object, ByVal nAlmacen As Object)
        Dim nId As Long = FilaCantidad(sRef, sNumPedido, nAlmacen)
        ' With no quantity row yet, the method falls back to AñadirReferenciaOrdenCarga with the
        ' article's description and no dates. That method checks the flag again, so an article
        ' without it gets per-unit rows instead.
        If nId = 0 Then
            AñadirReferenciaOrdenCarga(sRef, nCantidad, objFun.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto, ""),
                                       sNumPedido, nAlmacen, Nothing, Nothing)
        Else
            ' The increment is applied in SQL to the stored value, and there is no upper limit.
            objFun.Ejecutar("UPDATE OrdenesCargaEAN SET numCantidad=numCantidad+@p1 WHERE numID=@p0", nId, objFun.QuitarNuloN(nCantidad))
        End If
    End Sub

    ' Resta la cantidad de la fila de la referencia; si no queda cantidad, la fila se quita.
    Public Sub DisminuirRefPorCantidadOrdenCarga(ByVal sRef As Object, ByVal nCantidad As Object, ByVal sNumPedido As Object, ByVal nAlmacen As Object)
        Dim nId As Long = FilaCantidad(sRef, sNumPedido, nAlmacen)
        If nId = 0 Then Exit Sub
        objFun.Ejecutar("UPDATE OrdenesCargaEAN SET numCantidad=numCantidad-@p1 WHERE numID=@p0", nId, objFun.QuitarNuloN(nCantidad))
        ' The row is deleted only if nothing has been read or dispatched. Subtracting 5 from 5
        ' with nothing read removes it, while with 2 read the row stays at 0.
        objFun.Ejecutar("DELETE FROM OrdenesCargaEAN WHERE numID=@p0 AND numCantidad<=0 AND numLeidos=0 AND numSalidas=0", nId)
    End Sub

    ' Material enviado desde el control de eventos: entra en la orden ya leído y con salida.
    ' Devuelve el proveedor del artículo.
    Public Function AddRefOrdenCargaDesdeControlEventos(ByVal sRef As Object, ByVal nSalidas As Object, ByVal sDescripcion As Object, ByVal sNumPedido As Object,
                                                        ByVal nAlmacen As Object, ByVal fInicio As Object, ByVal fFin As Object, ByVal sLote As Object,
                                                        ByVal sEan As Object, ByVal sFechaCarga As Object, ByVal sHora As Object, ByVal bConfirCantLaser As Object) As Long
        ' The date and hour text are joined and parsed by CDate, which throws on an unparseable
        ' value. A Boolean True becomes "True", which matches "true" after ToLower. nSalidas fills
        ' the quantity, read and dispatched counts alike.
        Insertar(sRef, nSalidas, sDescripcion, sNumPedido, nAlmacen, fInicio, fFin, sLote, sEan, CDate(sFechaCarga & " " & sHora), CStr(objFun.QuitarNulo(bConfirCantLaser)).ToLower = "true")
        Return CLng(objFun.QuitarNuloN(objFun.Escalar("SELECT numCdProveedor FROM Articulos WHERE strReferencia=@p0", objFun.QuitarNulo(sRef))))
    End Function

    Private Function PorCantidad(ByVal sRef As Object) As Boolean
        ' Any non-zero value of the article's flag means quantity mode.
        Return objFun.QuitarNuloN(objFun.Escalar("SELECT bolConfirCantLaser FROM Articulos WHERE strReferencia=@p0", objFun.QuitarNulo(sRef))) <> 0
    End Function

    ' numID de la fila (con cantidad, sin leer) de la referencia en el pedido, o 0.
    Private Function FilaCantidad(ByVal sRef As Object, ByVal sNumPedido As Object, ByVal nAlmacen As Object) As Long
        ' The query filters only on order, reference, warehouse and flag, so it can return a row
        ' that has already been read. MAX picks the newest one.
        Return CLng(objFun.QuitarNuloN(objFun.Escalar("SELECT MAX(numID) FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2 AND bolConfirCantLaser=1",
                                                      objFun.QuitarNulo(sNumPedido), objFun.QuitarNulo(sRef), CInt(objFun.QuitarNuloN(nAlmacen)))))
    End Function

    ' Con fCarga la fila entra ya cargada (leída y con salida) en esa fecha.
    Private Sub Insertar(ByVal sRef As Object, ByVal nCantidad As Object, ByVal sDescripcion As Object, ByVal sNumPedido As Object, ByVal nAlmacen As Object,
                         ByVal fInicio As Object, ByVal fFin As Object, ByVal sLote As Object, ByVal sEan As Object, ByVal fCarga As Object, ByVal bPorCantidad As Boolean)
        Dim sNum As String = objFun.QuitarNulo(sNumPedido)
        ' If the order is not found, the row gets event 0 and an empty client name.
        Dim drPed As DataRow = objFun.Tabla("SELECT numIdEvento, strNomCliente FROM PedClientes WHERE strNumPedido=@p0", sNum).Rows.Cast(Of DataRow).FirstOrDefault
        ' Read and dispatched counts equal the quantity only when a load date is given.
        Dim n As Double = objFun.QuitarNuloN(nCantidad), nLeidos As Double = If(fCarga Is Nothing, 0, n)
        ' numID is computed inside the INSERT as the table's MAX + 1, so the first row gets 1.
        ' @p10 fills both numLeidos and numSalidas, and @p11 fills both fecFechaCarga and Hora.
        ' The operator is recorded only for rows that come in loaded, and start or end values that
        ' are not dates are stored as Nothing.
        objFun.Ejecutar("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, bolConfirCantLaser, strEan, strLote, " &
                        "fecInicioPedido, fecFinPedido, numCantidad, numLeidos, numSalidas, numDevueltas, fecFechaCarga, Hora, strIdOperario, numIdEvento, strNomCliente) " &
                        "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p10, 0, @p11, @p11, @p12, @p13, @p14 FROM OrdenesCargaEAN",
                        sNum, CInt(objFun.QuitarNuloN(nAlmacen)), objFun.QuitarNulo(sRef), objFun.QuitarNulo(sDescripcion), bPorCantidad, objFun.QuitarNulo(sEan),
                        objFun.QuitarNulo(sLote), If(IsDate(fInicio), fInicio, Nothing), If(IsDate(fFin), fFin, Nothing), n, nLeidos, fCarga,
                        If(fCarga Is Nothing, Nothing, clsFunciones.Usuario), If(drPed Is Nothing, 0, drPed("numIdEvento")), If(drPed Is Nothing, "", drPed("strNomCliente")))
    End Sub

End Class
