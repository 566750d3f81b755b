' Handles a scanned barcode as a return of rented goods against load-order lines. It resolves the
' code to an article reference and checks that the code exists in the selected delegation
' warehouse. It then moves the returned units out of the rented count and into either available
' stock or review stock. BuscarCodigoBarras drives the flow: it reads txtCodBarras, txtCantidad,
' the order filter in sNumPedido and the warehouse in slueAlmaDelegacion, and it writes to the
' per-warehouse stock table, OrdenesCargaEAN and Articulos_Ean. After each accepted return it
' calls ActualizarControlDisponibilidad, CargarOrdenAlquilada and FaltanPorleer to refresh state,
' then writes feedback lines to lstDevoluciones with a sound alert. SQL is built by concatenation,
' and TextoSql or Replace doubles the single quotes in text values.
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Processes one scan from start to end. Apart from the empty-input case, every path ends with
    ''' the quantity controls hidden, the quantity back at 1 and the barcode box cleared and
    ''' focused. bNoComprobarPerdidas is only passed on to EstadoCodigoBarras.
    ''' </summary>
    Private Sub BuscarCodigoBarras(Optional bNoComprobarPerdidas As Boolean = False)
        ' An empty box only gets focus back, so no lookup or update runs.
        If txtCodBarras.Text = "" Then
            txtCodBarras.Focus()
        Else
            Dim sqlConsulta As String
            Dim dtsDatos As DataTable
            Dim drwFila As DataRow
            Dim sRef As String = txtCodBarras.Text
            ' sRef is the reference Vinculo yields for the scanned EAN from Articulos_Ean. The two
            ' flags below are read from Articulos by that reference. They decide whether returned
            ' units go to review and whether the laser-confirmed path is taken.
            sRef = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", sRef, Funciones.NumTipoDato.eString, Funciones.NumTipoDato.eString, "")
            Dim bRevision As Boolean = objFunciones.Vinculo("Articulos", "bolRevision", "strReferencia", sRef, Funciones.NumTipoDato.eString, Funciones.NumTipoDato.eBoolean, "")
            Dim bConfirCantLaser As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, Funciones.NumTipoDato.eString, Funciones.NumTipoDato.eBoolean, "")
            Dim iCantidad As Integer = txtCantidad.EditValue
            ' sEan keeps the code as scanned. txtCodBarras.Text may be swapped for another EAN
            ' further down, but EstadoCodigoBarras and the OrdenesCargaEAN search still use this
            ' original value.
            Dim sEan As String = txtCodBarras.Text
            ' With several warehouses, the code is first looked up in Articulos_Ean without a
            ' warehouse filter, so a code registered in another warehouse is still found.
            If objConfiguracion.struConfiGeneral.bMultiAlmacen = True Then
                sqlConsulta = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "'"
                dtsDatos = objFunciones.LlenarDataTable(sqlConsulta)
                '--  Mirar si el Codigo Barras existe en el Almacen
                If dtsDatos.Rows.Count > 0 Then
                    ' If the first matching row belongs to a warehouse other than the delegation,
                    ' TraspasarCodigoAuto receives that row's warehouse, reference and description
                    ' plus the typed quantity. The return then continues.
                    drwFila = dtsDatos.Rows(0)
                    '-- Comprobar que está en la Delegación del Alquiler
                    If drwFila.Item("numCdAlmacen") <> slueAlmaDelegacion.EditValue Then
                        'BUSCAR PEDIDO AUTO
                        TraspasarCodigoAuto(drwFila.Item("numCdAlmacen"), drwFila.Item("strReferencia"), drwFila.Item("strDescripcion"), txtCantidad.EditValue, bConfirCantLaser)
                    End If
                End If
            End If
            ' An empty quantity becomes 1. A typed 0 is also treated as 1 later, wherever the
            ' quantity is read.
            If txtCantidad.Text = "" Then
                txtCantidad.EditValue = 1
            End If
            Dim sWhere As String = ""
            ' When sNumPedido is set, order-line searches are restricted to that order number.
            ' Otherwise lines from any order match.
            If sNumPedido <> "" Then
                sWhere = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
            End If
            ' For laser-confirmed articles in multi-warehouse mode, a scanned EAN not registered
            ' in the delegation warehouse is replaced by the reference's EAN in that warehouse,
            ' when one can be picked.
            If bConfirCantLaser <> False And objConfiguracion.struConfiGeneral.bMultiAlmacen = True Then
                If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
                sqlConsulta = "SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmaDelegacion.EditValue
                dtsDatos = objFunciones.LlenarDataTable(sqlConsulta)
                '--  Mirar si el Codigo Barras existe en el Almacen
                If dtsDatos.Rows.Count = 0 Then
                    sqlConsulta = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND numCdAlmacen=" & slueAlmaDelegacion.EditValue
                    dtsDatos = objFunciones.LlenarDataTable(sqlConsulta)
                    ' Exactly one row is needed to pick a substitute. Zero or several rows end the
                    ' scan as an unknown code.
                    If dtsDatos.Rows.Count = 1 Then
                        drwFila = dtsDatos.Rows(0)
                        ' Only the text box changes here. The existence check below and the
                        ' fFechaUltLeida update then use the substituted EAN.
                        txtCodBarras.Text = drwFila.Item("strEan")
                    Else
                        ' The code cannot be resolved, so it is reported, the error sounds and the
                        ' inputs reset. The method returns before any stock, order or last-read
                        ' date update.
                        lstDevoluciones.Items.Add(txtCodBarras.Text)
                        lstDevoluciones.Items.Add("Este Código de Barras NO existe")
                        lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                        objMsgBoxVoz.AlertaSonoraError("")
                        lblAvisoRef.Visible = False
                        txtCantidad.Visible = False
                        lblCantidad.Visible = False
                        cmdCancel.Visible = False
                        txtCantidad.EditValue = 1
                        txtCodBarras.Text = ""
                        txtCodBarras.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' The presence of the code (possibly substituted) in the delegation warehouse gates
            ' the whole return. If it is absent, the operator is told to remove it from the load
            ' order with the SUPR key.
            sqlConsulta = "SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmaDelegacion.EditValue
            dtsDatos = objFunciones.LlenarDataTable(sqlConsulta)
            '--  Mirar si el Codigo Barras existe en el Almacen
            If dtsDatos.Rows.Count > 0 Then
                drwFila = dtsDatos.Rows(0)
                ' An empty reference skips all processing, leaving only the final reset and the
                ' last-read date update.
                If sRef <> "" Then
                    '-- Comprobarlo en la Orden de Carga
                    If bConfirCantLaser = False Then
                        '-- Comprobar si está Pedido
                        Dim bPreparado As Boolean = EstadoCodigoBarras(sEan, bNoComprobarPerdidas, bConfirCantLaser)
                        ' For articles that are not laser-confirmed, EstadoCodigoBarras must
                        ' accept the scanned code. A False result resets the inputs and leaves
                        ' without touching stock, orders or fFechaUltLeida.
                        If bPreparado = False Then
                            lblAvisoRef.Visible = False
                            txtCantidad.Visible = False
                            lblCantidad.Visible = False
                            cmdCancel.Visible = False
                            txtCantidad.EditValue = 1
                            txtCodBarras.Text = ""
                            txtCodBarras.Focus()
                            Exit Sub
                        End If
                    End If

                    ' Only lines with units still out (numSalidas>0) are candidates. The number of
                    ' matches picks the branch: one line takes the whole quantity at once, several
                    ' lines are drained one unit at a time, and none means nothing is pending
                    ' return.
                    sqlConsulta = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(sEan, "'", "''") & "' AND numSalidas>0 " & sWhere
                    dtsDatos = objFunciones.LlenarDataTable(sqlConsulta)
                    Dim iNumRegistros2 As Integer = dtsDatos.Rows.Count
                    Select Case iNumRegistros2
                        Case 1
                            drwFila = dtsDatos.Rows(0)
                            ' The quantity is clamped to 1..numSalidas. With numSalidas 3 and 5
                            ' typed, 3 units are returned; with 0 typed, 1 unit is returned.
                            Dim iCantidadDev As Integer = txtCantidad.EditValue
                            If iCantidadDev = 0 Then iCantidadDev = 1
                            If drwFila.Item("numSalidas") < iCantidadDev Then iCantidadDev = drwFila.Item("numSalidas")
                            ' The send-notice flag is read by the text-box code, with numSalidas>0
                            ' as an extra condition. It only triggers a sound alert.
                            Dim bAvisoEnvioSat As Boolean = objFunciones.Vinculo("OrdenesCargaEAN", "bolAvisoEnvioSat", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.eString, Funciones.NumTipoDato.eBoolean, "AND numSalidas>0")
                            If bAvisoEnvioSat = True Then
                                objMsgBoxVoz.AlertaSonoraEnvioSat("")
                            End If
                            '-- Mirar si Requiere Revisión
                            If bRevision = False Then
                                '-- Devolver Disponibles
                                sqlConsulta = "UPDATE Almacen" & slueAlmaDelegacion.EditValue & " SET numAlquiladasVen=numAlquiladasVen-(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(iCantidadDev, False) & ") WHERE IdArticulo='" & TextoSql(drwFila("strReferencia")) & "'"
                                ' The stock row lives in a table named Almacen followed by the
                                ' delegation value. Returned units leave numAlquiladasVen and are
                                ' added to nDisponibleEans.
                                objFunciones.ExecuteSql(sqlConsulta)
                                ' Both variants add to numDevueltas and subtract from numSalidas
                                ' on the one line matched by EAN, reference, order, numID and
                                ' warehouse. Only the non-laser variant also moves the line's
                                ' numCdAlmacen to the delegation warehouse.
                                If bConfirCantLaser = False Then
                                    sqlConsulta = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "',numCdAlmacen=" & slueAlmaDelegacion.EditValue & " WHERE strEan='" & TextoSql(drwFila.Item("strEan")) & "' AND  strReferencia='" & TextoSql(drwFila.Item("strReferencia")) & "' AND strNumPedido='" & TextoSql(drwFila.Item("strNumPedido")) & "' AND numID=" & drwFila.Item("numID") & " AND numCdAlmacen=" & drwFila.Item("numCdAlmacen")
                                Else
                                    sqlConsulta = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "' WHERE strEan='" & TextoSql(drwFila.Item("strEan")) & "' AND  strReferencia='" & TextoSql(drwFila.Item("strReferencia")) & "' AND strNumPedido='" & TextoSql(drwFila.Item("strNumPedido")) & "' AND numID=" & drwFila.Item("numID") & " AND numCdAlmacen=" & drwFila.Item("numCdAlmacen")
                                End If
                                objFunciones.ExecuteSql(sqlConsulta)
                            Else
                                '-- En Revision
                                '-- Devolver Disponibles
                                sqlConsulta = "UPDATE Almacen" & slueAlmaDelegacion.EditValue & " SET numAlquiladasVen=numAlquiladasVen-(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(iCantidadDev, False) & ") WHERE IdArticulo='" & TextoSql(drwFila("strReferencia")) & "'"
                                ' For articles needing review, units go from numAlquiladasVen into
                                ' numEnRevision instead of available stock. The order line below
                                ' is also marked with bolRevision=1 and has its own numEnRevision
                                ' raised.
                                objFunciones.ExecuteSql(sqlConsulta)
                                '-- Actualizar orden
                                If bConfirCantLaser = False Then
                                    sqlConsulta = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), bolRevision=1, strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "', numCdAlmacen=" & slueAlmaDelegacion.EditValue & " WHERE strEan='" & TextoSql(drwFila.Item("strEan")) & "' AND  strReferencia='" & TextoSql(drwFila.Item("strReferencia")) & "' AND strNumPedido='" & TextoSql(drwFila.Item("strNumPedido")) & "' AND numID=" & drwFila.Item("numID") & " AND numCdAlmacen=" & drwFila.Item("numCdAlmacen")
                                Else
                                    sqlConsulta = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(iCantidadDev, False) & "), bolRevision=1, strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "' WHERE strEan='" & TextoSql(drwFila.Item("strEan")) & "' AND  strReferencia='" & TextoSql(drwFila.Item("strReferencia")) & "' AND strNumPedido='" & TextoSql(drwFila.Item("strNumPedido")) & "' AND numID=" & drwFila.Item("numID") & " AND numCdAlmacen=" & drwFila.Item("numCdAlmacen")
                                End If
                                objFunciones.ExecuteSql(sqlConsulta)
                            End If


                            ' After the writes, the code refreshes availability for the reference,
                            ' reports the order's return together with the delivery-note number,
                            ' sets bAvisarControlAvisos, and reloads the rented order and the
                            ' unread count.
                            ActualizarControlDisponibilidad(drwFila.Item("strReferencia"), iCantidadDev)
                            objAvisosAlquiler.DevolucionOrdenesCarga(drwFila.Item("strNumPedido"), lblNumAlbaran.Text, False)
                            bAvisarControlAvisos = True
                            CargarOrdenAlquilada()
                            FaltanPorleer()
                            ' The feedback block holds the order observations, the quantity with
                            ' the EAN, the description and a blank separator. The last entry is
                            ' then selected.
                            Dim sObservaciones As String = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", drwFila("strNumPedido"), Funciones.NumTipoDato.eString, Funciones.NumTipoDato.eString, "")
                            lstDevoluciones.Items.Add(sObservaciones)
                            lstDevoluciones.Items.Add(iCantidadDev & " - " & drwFila.Item("strEan"))
                            lstDevoluciones.Items.Add(drwFila.Item("strDescripcion"))
                            lstDevoluciones.Items.Add("")
                            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                            objMsgBoxVoz.AlertaSonoraOK("")
                        Case Is > 1
                            ' When several lines are open, the quantity defaults the same way but
                            ' is not capped by numSalidas. Each loop pass returns a single unit.
                            Dim iCantidadDev As Integer = txtCantidad.EditValue
                            If iCantidadDev = 0 Then iCantidadDev = 1
                            Dim iDevueltas As Integer = 0
                            For i = 1 To iCantidadDev
                                ' The query runs again on every pass, so the line with the fewest
                                ' units out is taken each time, and a line that reaches 0 drops
                                ' out of the filter. Example: lines with 1 and 4 out and 3 typed
                                ' end at 0 and 2. When no line is left, the pass does nothing and
                                ' iDevueltas stays below the typed quantity.
                                sqlConsulta = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(sEan, "'", "''") & "' AND numSalidas>0 " & sWhere & " ORDER BY numSalidas "
                                dtsDatos = objFunciones.LlenarDataTable(sqlConsulta)
                                If dtsDatos.Rows.Count > 0 Then
                                    drwFila = dtsDatos.Rows(0)

                                    '------------------------
                                    '-- Mirar si Requiere Revisión
                                    If bRevision = False Then
                                        '-- Devolver Disponibles
                                        sqlConsulta = "UPDATE Almacen" & drwFila.Item("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & TextoSql(drwFila("strReferencia")) & "'"
                                        ' Here the stock table comes from the line's own
                                        ' numCdAlmacen rather than the delegation, and the line's
                                        ' warehouse is not rewritten.
                                        objFunciones.ExecuteSql(sqlConsulta)
                                        '-- Actualizar orden
                                        sqlConsulta = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+1, numSalidas=numSalidas-1, fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "', strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "' WHERE strEan='" & TextoSql(drwFila.Item("strEan")) & "' AND  strReferencia='" & TextoSql(drwFila.Item("strReferencia")) & "' AND strNumPedido='" & TextoSql(drwFila.Item("strNumPedido")) & "' AND numID=" & drwFila.Item("numID") & " AND numCdAlmacen=" & drwFila.Item("numCdAlmacen")
                                        objFunciones.ExecuteSql(sqlConsulta)
                                    Else
                                        '-- En revisión
                                        '-- Devolver Disponibles
                                        sqlConsulta = "UPDATE Almacen" & drwFila.Item("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-1, numEnRevision=numEnRevision+1 WHERE IdArticulo='" & TextoSql(drwFila("strReferencia")) & "'"
                                        ' On the review path for each unit, numEnRevision is
                                        ' raised in both tables, while this order-line update
                                        ' leaves bolRevision as it is.
                                        objFunciones.ExecuteSql(sqlConsulta)
                                        '-- Actualizar orden
                                        sqlConsulta = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+1, numSalidas=numSalidas-1, numEnRevision=numEnRevision+1, strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "' WHERE strEan='" & TextoSql(drwFila.Item("strEan")) & "' AND  strReferencia='" & TextoSql(drwFila.Item("strReferencia")) & "' AND strNumPedido='" & TextoSql(drwFila.Item("strNumPedido")) & "' AND numID=" & drwFila.Item("numID") & " AND numCdAlmacen=" & drwFila.Item("numCdAlmacen")
                                        objFunciones.ExecuteSql(sqlConsulta)
                                    End If
                                    '------------------------

                                    ActualizarControlDisponibilidad(drwFila.Item("strReferencia"), 1)
                                    ' The order and the unread count are reloaded after every
                                    ' unit. DevolucionOrdenesCarga and the send-notice alert from
                                    ' the single-line branch are not called in this branch.
                                    CargarOrdenAlquilada()
                                    FaltanPorleer()
                                    iDevueltas += 1
                                End If
                            Next
                            ' drwFila is the last line fetched inside the loop, so the
                            ' observations and description shown come from that line's order.
                            Dim sObservaciones As String = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", drwFila("strNumPedido"), Funciones.NumTipoDato.eString, Funciones.NumTipoDato.eString, "")
                            lstDevoluciones.Items.Add(sObservaciones)
                            ' Shows the number of units actually returned rather than the typed
                            ' quantity.
                            lstDevoluciones.Items.Add(iDevueltas)
                            lstDevoluciones.Items.Add(drwFila.Item("strDescripcion"))
                            lstDevoluciones.Items.Add("")
                            objMsgBoxVoz.AlertaSonoraOK("")
                            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                        ' No line has units out within the order filter, if one is set, so nothing
                        ' is updated and only an error is reported.
                        Case Else
                            lstDevoluciones.Items.Add(txtCodBarras.Text)
                            lstDevoluciones.Items.Add("NO está Pendiente de Devolución")
                            objMsgBoxVoz.AlertaSonoraError("")
                            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                    End Select
                End If
            Else
                '-- No existe el Código de Barras
                lstDevoluciones.Items.Add(txtCodBarras.Text)
                lstDevoluciones.Items.Add("Este Código de Barras NO existe")
                lstDevoluciones.Items.Add("Pulse la Tecla SUPR para")
                lstDevoluciones.Items.Add(" Eliminarlo de la Orden de Carga")
                lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                objMsgBoxVoz.AlertaSonoraError("")
                lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
            End If

            ' Common reset for every path that reaches this point. The last-read date is then
            ' stamped as a dd/MM/yyyy string on the EAN currently in the box, before the box is
            ' cleared.
            lblAvisoRef.Visible = False
            txtCantidad.Visible = False
            lblCantidad.Visible = False
            cmdCancel.Visible = False
            txtCantidad.EditValue = 1
            objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaUltLeida='" & Format(Now, "dd/MM/yyyy") & "' WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "'")
            txtCodBarras.Text = ""
            txtCodBarras.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Prepares a value for use inside an SQL string literal. It converts the value with
    ''' Convert.ToString, where Nothing gives an empty string, and doubles each single quote, so a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function
End Class
