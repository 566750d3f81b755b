' Removes a scanned line from a load order and rolls back the counters on the sales order lines it
' had touched. It also wires five labels to listing routines and a button to a modal dialog.
' EliminarLinea takes one of two paths, depending on whether the line was already read. Both paths
' reach ConPedClientes only when the order's strOrdenCarga is not "Independiente".
' bConfirmarCantidad chooses between taking the whole quantity from one line at once or one unit
' at a time.
Imports DevExpress.XtraEditors

Partial Public Class frmControlEventos
    Inherits XtraForm

    Private Sub EliminarLinea(bConfirmarCantidad As Boolean, numID As Long, numCantidad As Single, numLeidos As Single, strReferencia As String, nCdAlmaDelegacion As Integer, sNumPedido As String)

        Dim strSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow
        Dim sTipoOrdenCarga As String
        Dim strDescripcion As String
        Dim strMensaje As String
        ' Single quotes are doubled so that the reference and order number stay inside the SQL
        ' string literals; every query below uses these copies.
        Dim sRefSql As String = Replace(strReferencia, "'", "''")
        Dim sPedidoSql As String = Replace(sNumPedido, "'", "''")

        If numLeidos > 0 Then
            ' A line that was already read is kept. Its read count goes back to zero and its EAN
            ' becomes 'FALTA', so it shows as pending again.
            strSql = "UPDATE OrdenesCargaEAN SET numLeidos=0, strEan='FALTA' WHERE numID=" & numID & " AND strNumPedido='" & sPedidoSql & "' AND numCdAlmacen=" & nCdAlmaDelegacion
            objFunciones.ExecuteSql(strSql)
            ' The order's strOrdenCarga decides whether the order lines are adjusted at all; for
            ' "Independiente" the empty branch leaves them unchanged.
            sTipoOrdenCarga = CStr(objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", sNumPedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, ""))
            If sTipoOrdenCarga = "Independiente" Then

            Else
                If bConfirmarCantidad = False Then
                    ' Only lines with at least numCantidad reads qualify, and the one with the
                    ' fewest reads wins, with ties going to the larger quantity. For numCantidad 3
                    ' and lines read 2, 5 and 8, the line with 5 drops to 2. If no line qualifies,
                    ' nothing is subtracted.
                    strSql = "SELECT nIdConPedCliente FROM ConPedClientes WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND  numLeidas>= " & numCantidad & " AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas, numCantidad DESC "
                    dtDatos = objFunciones.LlenarDataTable(strSql)
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        strSql = "UPDATE ConPedClientes SET numLeidas=numLeidas-(" & numCantidad & ") WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND nIdConPedCliente=" & drDatos("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(strSql)
                    End If
                Else
                    ' The loop runs numLeidos times, not numCantidad times, and queries again on
                    ' each pass. For numLeidos 3 and lines read 1 and 4, the first pass takes the
                    ' first line to 0, and the next two take the second line from 4 to 2. Passes
                    ' made after all reads reach zero change nothing.
                    For i As Single = 1 To numLeidos
                        strSql = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND numLeidas>0 AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas "
                        dtDatos = objFunciones.LlenarDataTable(strSql)
                        If dtDatos.Rows.Count > 0 Then
                            drDatos = dtDatos.Rows(0)
                            strSql = "UPDATE ConPedClientes SET numLeidas=numLeidas-1 WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND nIdConPedCliente=" & drDatos("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(strSql)
                        End If
                    Next

                End If
            End If
        Else
            ' A line that was never read is deleted outright instead of reset.
            strSql = "DELETE FROM OrdenesCargaEAN WHERE numID=" & numID & " AND strNumPedido='" & sPedidoSql & "'"
            objFunciones.ExecuteSql(strSql)

            sTipoOrdenCarga = CStr(objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", sNumPedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, ""))
            If sTipoOrdenCarga = "Independiente" Then

            Else

                If bConfirmarCantidad = False Then
                    ' The quantity still to be served (numCantidad minus numServidas) must cover
                    ' the whole amount removed, and lines with the fewest reads are preferred.
                    strSql = "SELECT nIdConPedCliente, sNumPresupuesto, nIdConPreCliente FROM ConPedClientes WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND numCantidad - numServidas>= " & numCantidad & " AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas, numCantidad DESC "
                    dtDatos = objFunciones.LlenarDataTable(strSql)
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        strSql = "UPDATE ConPedClientes SET numCantidad=numCantidad-(" & numCantidad & ") WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND nIdConPedCliente=" & drDatos("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(strSql)
                        ' When the order line came from a budget, the same amount is taken off the
                        ' budget line's numServidas so the budget no longer counts it as served.
                        If objFunciones.QuitarNulo(drDatos("sNumPresupuesto")) <> "" Then
                            strSql = "UPDATE ConPreClientes SET numServidas=numServidas-(" & numCantidad & ") WHERE strReferencia='" & sRefSql & "' AND strNumPresupuesto='" & Replace(drDatos("sNumPresupuesto").ToString(), "'", "''") & "' AND nIdConPreCliente=" & drDatos("nIdConPreCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(strSql)
                        End If
                        ' Only this single-step path logs an incident under "PEDIDOS VENTAS" with
                        ' the user, the reference, its description and the quantity.
                        strDescripcion = CStr(objFunciones.Vinculo("ConPedClientes", "strDescripcion", "nIdConPedCliente", drDatos("nIdConPedCliente"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, ""))
                        strMensaje = "Referencia Eliminada desde SALIDA DE MATERIAL (CODIGO DE BARRAS): " & vbNewLine & strReferencia & " " & strDescripcion & vbNewLine & "Cantidad: " & numCantidad
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sNumPedido, strMensaje)
                    End If
                Else
                    ' Works unit by unit for numCantidad passes. With no ORDER BY, each pass takes
                    ' whichever line with a positive quantity the query returns first, and also
                    ' returns one unit to its budget line if it has one.
                    For i As Single = 1 To numCantidad
                        strSql = "SELECT nIdConPedCliente, sNumPresupuesto, nIdConPreCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "'  AND numCantidad>0  AND numCdAlmacen=" & nCdAlmaDelegacion
                        dtDatos = objFunciones.LlenarDataTable(strSql)
                        If dtDatos.Rows.Count > 0 Then
                            drDatos = dtDatos.Rows(0)
                            strSql = "UPDATE ConPedClientes SET numCantidad=numCantidad-1 WHERE strReferencia='" & sRefSql & "' AND strNumPedido='" & sPedidoSql & "' AND nIdConPedCliente=" & drDatos("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(strSql)
                            If objFunciones.QuitarNulo(drDatos("sNumPresupuesto")) <> "" Then
                                strSql = "UPDATE ConPreClientes SET numServidas=numServidas-1 WHERE strReferencia='" & sRefSql & "' AND strNumPresupuesto='" & Replace(drDatos("sNumPresupuesto").ToString(), "'", "''") & "' AND nIdConPreCliente=" & drDatos("nIdConPreCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                                objFunciones.ExecuteSql(strSql)
                            End If
                        End If
                    Next
                End If


                ' Runs after either sub-path. It drops every line of the whole order whose
                ' quantity has reached zero, not only this reference, except rows whose reference
                ' is '.'.
                strSql = "DELETE FROM ConPedClientes WHERE numCantidad=0 AND strNumPedido='" & sPedidoSql & "' AND strReferencia<>'.'"
                objFunciones.ExecuteSql(strSql)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Each label click calls its listing routine with an empty string.
    ''' </summary>
    Private Sub lbl1_Click(sender As Object, e As EventArgs) Handles lbl1.Click
        Salidas("")
    End Sub

    Private Sub lbl2_Click(sender As Object, e As EventArgs) Handles lbl2.Click
        Entradas("")
    End Sub

    Private Sub lbl3_Click(sender As Object, e As EventArgs) Handles lbl3.Click
        Completados("")
    End Sub

    Private Sub lbl4_Click(sender As Object, e As EventArgs) Handles lbl4.Click
        Envios("")
    End Sub

    Private Sub lbl5_Click(sender As Object, e As EventArgs) Handles lbl5.Click
        SinOrdenCarga("")
    End Sub


    Private Sub cmdMasivos_Click(sender As Object, e As EventArgs) Handles cmdMasivos.Click
        ' The dialog is modal, and Using disposes it once it closes.
        Using objFormu As New frmOrdenCargaEANEntrada
            objFormu.ShowDialog()
        End Using
    End Sub

End Class
