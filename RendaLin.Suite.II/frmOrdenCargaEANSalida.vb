' Salida de material de un pedido de alquiler: se leen los códigos EAN (o la referencia y la
' cantidad de los artículos que se confirman por cantidad) contra su orden de carga
' (OrdenesCargaEAN). Lo que no está en la orden sólo entra si el pedido se actualiza: entonces se
' añade al pedido y a la orden.
Public Class frmOrdenCargaEANSalida
    ''' <summary>
    ''' Order being read. Load fills it from txtNumPedido when that box has text, and otherwise
    ''' copies it into the box. Every query in the form filters by this value.
    ''' </summary>
    Public sNumPedido As String = ""
    ''' <summary>
    ''' When True, FormClosing cancels the close while any row of the order still has numLeidos
    ''' below numCantidad.
    ''' </summary>
    Public BNoSalirSinReferencias As Boolean
    ''' <summary>
    ''' When True, a code missing from the order is added to the order even with chkActuPedido
    ''' unchecked.
    ''' </summary>
    Public bHabilitarActuPedido As Boolean

    Private Sub frmOrdenCargaEANSalida_Load(sender As Object, e As EventArgs) Handles Me.Load
        If txtNumPedido.Text = "" Then txtNumPedido.Text = sNumPedido
        sNumPedido = txtNumPedido.Text
        lblCliente.Text = objFunciones.QuitarNulo(ValorPar("SELECT strNomCliente FROM PedClientes WHERE strNumPedido=@p0", sNumPedido))
        ' Only articles confirmed by quantity use this value. It is put back to 1 after each
        ' accepted read.
        txtCantidad.EditValue = 1
        Cargar()
        txtCodBarras.Select()
    End Sub

    Private Function ActualizaPedido() As Boolean
        Return chkActuPedido.Checked OrElse bHabilitarActuPedido
    End Function

    Private Sub Cargar()
        Dim dt As DataTable = TablaPar("SELECT numID, strReferencia, strDescripcion, strEan, numCantidad, numLeidos, numSalidas, fecFechaCarga, Hora, strIdOperario, numCdAlmacen " &
                                       "FROM OrdenesCargaEAN WHERE strNumPedido=@p0 ORDER BY strReferencia, numID", sNumPedido)
        GridOrden.DataSource = dt
        GridOrdenView.OptionsBehavior.Editable = False
        ' The totals are summed over all rows, so rows at 2 of 3 and 0 of 1 show "Leídas 2 de 4".
        ' Cargar runs after every read, so the grid and label always show the stored counters.
        lblInfo.Text = "Leídas " & dt.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r("numLeidos"))) & " de " & dt.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r("numCantidad")))
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        ' Only Enter with non-blank text reads a code. The box is then cleared and refocused so
        ' the next scan lands in it.
        If e.KeyCode <> Keys.Enter OrElse Trim(txtCodBarras.Text) = "" Then Exit Sub
        Leer(Trim(txtCodBarras.Text))
        txtCodBarras.Text = ""
        txtCodBarras.Select()
    End Sub

    Private Sub Aviso(ByVal sTexto As String)
        objMsgBoxVoz.Show(sTexto, False, False, False, "", "")
    End Sub

    Private Sub Leer(ByVal sCodigo As String)
        ' A code already stored in strEan on any row of this order is rejected, so one unit cannot
        ' be read twice.
        If objFunciones.QuitarNuloN(ValorPar("SELECT COUNT(*) FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strEan=@p1", sNumPedido, sCodigo)) > 0 Then Aviso("El Código " & sCodigo & " ya está Leído") : Exit Sub
        Dim sEan As String = sCodigo
        Dim sRef As String = objFunciones.QuitarNulo(ValorPar("SELECT strReferencia FROM Articulos_Ean WHERE strEan=@p0", sCodigo))
        If sRef = "" Then
            ' Sin EAN, el código es la referencia de un artículo que se confirma por cantidad
            sRef = objFunciones.QuitarNulo(ValorPar("SELECT strReferencia FROM Articulos WHERE strReferencia=@p0 AND bolConfirCantLaser=1", sCodigo))
            If sRef = "" Then Aviso("Código no Encontrado: " & sCodigo) : Exit Sub
            sEan = ""
        End If
        Dim bPorCantidad As Boolean = objFunciones.QuitarNuloN(ValorPar("SELECT bolConfirCantLaser FROM Articulos WHERE strReferencia=@p0", sRef)) <> 0
        ' A quantity read takes the typed quantity with a floor of 1, so an empty box or 0 gives 1
        ' and 5 gives 5. An EAN read always counts one unit.
        Dim nCant As Double = If(bPorCantidad, Math.Max(objFunciones.QuitarNuloN(txtCantidad.EditValue), 1), 1)
        Dim nId As Long = Pendiente(sRef, bPorCantidad)
        If nId = 0 Then
            ' With updating off, an article outside the order is refused. Otherwise it is added
            ' and looked up again, and if there is still no open row the read ends without a
            ' message.
            If Not ActualizaPedido() Then Aviso(sRef & " no está en la Orden de Carga") : Exit Sub
            AñadirAlPedido(sRef, nCant)
            nId = Pendiente(sRef, bPorCantidad)
            If nId = 0 Then Exit Sub
        End If
        If bPorCantidad Then
            ' Quantity rows accumulate. A row of 10 with 4 read, read with quantity 3, goes to 7.
            ' Pendiente stops choosing the row once numLeidos reaches numCantidad.
            EjecutarPar("UPDATE OrdenesCargaEAN SET numLeidos=numLeidos+@p1, numSalidas=numSalidas+@p1, fecFechaCarga=@p2, Hora=@p3, strIdOperario=@p4 WHERE numID=@p0", nId, nCant, Now.Date, Now, objFunciones.Usuario)
        Else
            ' An EAN row takes one unit. Storing the EAN closes the row for Pendiente and makes
            ' the duplicate check reject the same code later.
            EjecutarPar("UPDATE OrdenesCargaEAN SET strEan=@p1, numLeidos=1, numSalidas=1, fecFechaCarga=@p2, Hora=@p3, strIdOperario=@p4 WHERE numID=@p0", nId, sEan, Now.Date, Now, objFunciones.Usuario)
        End If
        ' Lo que sale pasa a alquilado y deja de estar disponible en el almacén de la orden (la devolución lo deshace).
        objFunciones.MoverAlmacenALQUILER_EANS_SALIDA("SALIDA", sRef, ValorPar("SELECT numCdAlmacen FROM OrdenesCargaEAN WHERE numID=@p0", nId), nCant)
        txtCantidad.EditValue = 1
        Cargar()
    End Sub

    ' Fila de la orden aún por leer de la referencia (numID), o 0.
    Private Function Pendiente(ByVal sRef As String, ByVal bPorCantidad As Boolean) As Long
        ' A quantity row stays open while numLeidos is below numCantidad. An EAN row stays open
        ' while it has no EAN and no reading. MIN takes the lowest open numID, so rows are filled
        ' in numID order.
        Return CLng(objFunciones.QuitarNuloN(ValorPar("SELECT MIN(numID) FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND " &
                    If(bPorCantidad, "bolConfirCantLaser=1 AND numLeidos<numCantidad", "bolConfirCantLaser=0 AND ISNULL(strEan,'')='' AND numLeidos=0"), sNumPedido, sRef)))
    End Function

    Private Sub AñadirAlPedido(ByVal sRef As String, ByVal nCant As Double)
        Dim dtPed As DataTable = TablaPar("SELECT fecFechaSolicitud, fecFechaEntrega FROM PedClientes WHERE strNumPedido=@p0", sNumPedido)
        ' When the order is not in PedClientes, the line is added without rental dates.
        Dim fIni As Object = If(dtPed.Rows.Count = 0, Nothing, dtPed.Rows(0)("fecFechaSolicitud"))
        Dim fFin As Object = If(dtPed.Rows.Count = 0, Nothing, dtPed.Rows(0)("fecFechaEntrega"))
        Dim sDescripcion As String = objFunciones.QuitarNulo(ValorPar("SELECT strDescripcion FROM Articulos WHERE strReferencia=@p0", sRef))
        ' The line goes to the user's default warehouse, or to warehouse 1 when that setting is 0.
        Dim nAlmacen As Integer = If(objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0, objConfiguracion.struConfiUsuarios.AlmaPredetV, 1)
        ' The quantity is first added to the order's newest line of this reference (the highest
        ' nIdConPedCliente). A new line is inserted only when this update reports 0.
        If EjecutarPar("UPDATE ConPedClientes SET numCantidad=numCantidad+@p2 WHERE nIdConPedCliente=(SELECT MAX(nIdConPedCliente) FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia=@p1)",
                       sNumPedido, sRef, nCant) = 0 Then
            ' One counter value fills both the line id and the line number (@p0 is used twice).
            Dim nId As Long = objFunciones.Contador("ContadorLineasDocs", "A")
            EjecutarPar("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, nNumLineaDocumento, strReferencia, strDescripcion, numCdAlmacen, numCantidad, fecFechaInicio, fecFechaFin) " &
                        "VALUES (@p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6, @p7)", nId, sNumPedido, sRef, sDescripcion, nAlmacen, nCant, fIni, fFin)
        End If
        ' The load order also gets the quantity, so the next Pendiente call can find a row for it.
        objOrdenCarga.AñadirReferenciaOrdenCarga(sRef, nCant, sDescripcion, sNumPedido, nAlmacen, fIni, fFin)
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Close()
    End Sub

    Private Sub frmOrdenCargaEANSalida_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not BNoSalirSinReferencias Then Exit Sub
        ' One unread row is enough to cancel the close and keep the form open.
        If objFunciones.QuitarNuloN(ValorPar("SELECT COUNT(*) FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND numLeidos<numCantidad", sNumPedido)) > 0 Then
            Aviso("Quedan Referencias por Leer en la Orden de Carga")
            e.Cancel = True
        End If
    End Sub
End Class
