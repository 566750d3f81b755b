' Sends material out to an event from the rental-send control CtlEnviarMaterialAlquilado1. It
' either creates a new CRM event with its order and delivery note, or adds the material to an
' order that already exists. Both paths walk the same grid of rented lines. For each selected row
' they move its numSalidas quantity into numDevueltas on the matching OrdenesCargaEAN record and
' register the line on a load order through objOrdenCarga. The form-level fields sNumPedido and
' nIdEvento carry the target order and event between these methods and the helpers they call.
' After the line loop, prices and IVA totals are recalculated so the totals match the lines just
' written.
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs a fixed sequence: insert the CRM event, add its internal cost line, log it, create the
    ''' order header, add the selected lines, then recalculate and create the delivery note. The
    ''' lblEVE, lblPED, lblDEV and lblOC labels are shown as each stage finishes, and
    ''' Application.DoEvents lets the form repaint between the long database steps.
    ''' </summary>
    Private Sub EnviarMaterialNUEVO()

        Dim objRow As System.Data.DataRowView
        Dim cQuery As String
        Dim cCampos As String
        Dim cValores As String
        Dim lNumId As Long

        ' The client code is the first column of the row bound to the selected key. With no client
        ' selected, it becomes 0 and the event is stored with nCdCliente 0.
        objRow = CtlEnviarMaterialAlquilado1.slueCliente.Properties.GetRowByKeyValue(CtlEnviarMaterialAlquilado1.slueCliente.EditValue)
        If objRow Is Nothing Then
            nCdCliente = 0
        Else
            nCdCliente = objRow.Row.ItemArray(0)
        End If
        ' The new event's key comes from the CRM counter. It is reused below for the cost line,
        ' the change log and nIdEvento, so the same number links all of them.
        lNumId = objFunciones.Contador("CRM", "A") 'PASAMOS EL EVENTO AL CRM
        cCampos = "numID"
        cValores = lNumId

        cCampos = cCampos & ",IdEtapa"
        cValores = cValores & "," & CtlEnviarMaterialAlquilado1.slueGrupos.EditValue

        cCampos = cCampos & ",numIdUsuario"
        cValores = cValores & "," & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueUsuario.EditValue)

        cCampos = cCampos & ",nCdCliente"
        cValores = cValores & "," & nCdCliente

        cCampos = cCampos & ",nCdEvento"
        cValores = cValores & "," & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueEvento.EditValue)

        cCampos = cCampos & ",numIdEspacio"
        cValores = cValores & "," & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueEspacio.EditValue)

        cCampos = cCampos & ",sLugar"
        ' Single quotes in text fields are doubled because each value sits inside a '...' literal.
        ' The observations and the name go through CaracterNoValido instead.
        cValores = cValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtEspacio.Text, "'", "''") & "'"

        cCampos = cCampos & ",sEmail"
        cValores = cValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtEmail.Text, "'", "''") & "'"

        cCampos = cCampos & ",fFechaEvento"
        ' The event dates are sent as dd/MM/yyyy text, unlike the yyyyMMdd form that the list
        ' filters use in Salidas and Entradas.
        cValores = cValores & ",'" & Format(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, "dd/MM/yyyy") & "'"

        cCampos = cCampos & ",fFechaEventoFin"
        cValores = cValores & ",'" & Format(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, "dd/MM/yyyy") & "'"

        cCampos = cCampos & ",sTelefono1"
        cValores = cValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtTelfono1.Text, "'", "''") & "'"

        cCampos = cCampos & ",sContacto"
        cValores = cValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtContacto.Text, "'", "''") & "'"

        cCampos = cCampos & ",strObserva"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(CtlEnviarMaterialAlquilado1.memObservaciones.Text) & "'"

        cCampos = cCampos & ",strNombreCliente"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(CtlEnviarMaterialAlquilado1.txtNombre.Text) & "'"

        cCampos = cCampos & ",bolBenePre"
        cValores = cValores & ",1" 'INDICA QUE DESDE EL CRM NO SE CALCULAN LOS GTOS DE ESTE EVENTO

        cCampos = cCampos & ",bTodoDiaCalendario"
        cValores = cValores & ",1" 'VDETALLE A TRUE PARA Q SALGAN EVENTOS DE TODO EL DIA

        cQuery = "INSERT INTO CRM_Eventos (" & cCampos & ") VALUES (" & cValores & ")"
        objFunciones.ExecuteSql(cQuery)
        ' bPasadoCalendario is set by a separate UPDATE once the row exists, keyed on the new
        ' numID.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET bPasadoCalendario=1 WHERE numID=" & lNumId)
        'INTRODUCIMOS LOS CONCEPTOS DE GASTOS
        'GASTOS 
        Dim numGasto As Single = objFunciones.Vinculo("Eventos", "numGastosFijos", "nCdEvento", objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueEvento.EditValue), 0, 0, "")
        'GASTOS EXTRAS FIJOS
        cCampos = "numID"
        ' This cost line repeats what CrearConceptosGastos does, but it uses the control's
        ' slueEvento and the new lNumId rather than the form's slueEvento and nIdEvento. The
        ' chosen event type's numGastosFijos becomes a single 'Gastos Interno' row.
        Dim numID As Integer = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        cValores = numID
        cCampos = cCampos & ",numIdEvento"
        cValores = cValores & "," & lNumId
        cCampos = cCampos & ",strConcepto"
        cValores = cValores & ",'Gastos Interno'"
        cCampos = cCampos & ",numGastos"
        cValores = cValores & "," & objFunciones.PuntosXComas(numGasto, False)
        cQuery = "INSERT INTO CRM_GastosEvento (" & cCampos & ") VALUES (" & cValores & ")"
        objFunciones.ExecuteSql(cQuery)

        'AÑADIMOS LINEA DE CONTROL DE CAMBIOS
        Dim sMotivoCambios As String = ""
        ' The log text uses the display text of each lookup, not its key, and upper-cases only the
        ' event name.
        sMotivoCambios = "ALTA EVENTO: " & UCase(CtlEnviarMaterialAlquilado1.txtNombre.Text) & vbCrLf & "Cliente: " & CtlEnviarMaterialAlquilado1.slueCliente.Text & vbCrLf & "Tipo Evento: " & CtlEnviarMaterialAlquilado1.slueEvento.Text & vbCrLf & "Lugar: " & CtlEnviarMaterialAlquilado1.txtEspacio.Text & vbCrLf & "Espacio: " & CtlEnviarMaterialAlquilado1.slueEspacio.Text
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", lNumId, sMotivoCambios)
        ' nIdEvento is set before CrearCabeceraPedido runs, so from here on the form field holds
        ' the new event's id.
        nIdEvento = lNumId

        CtlEnviarMaterialAlquilado1.lblEVE.Visible = True
        Application.DoEvents()
        ' The order header is created with the cleaned event name. The lines below all target the
        ' form's sNumPedido.
        CrearCabeceraPedido(objFunciones.CaracterNoValido(CtlEnviarMaterialAlquilado1.txtNombre.Text), True, False)
        CtlEnviarMaterialAlquilado1.lblPED.Visible = True
        Application.DoEvents()

        Dim nCdProveedor As Long
        ' The loop runs from 0 to RowCount inclusive over view row handles and acts only on rows
        ' whose bolSelected cell is True.
        For n As Integer = 0 To CtlEnviarMaterialAlquilado1.GridAlquiladoView.RowCount
            If CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "bolSelected") = True Then
                ' Each selected row first adds an order line with numSalidas as its quantity, no
                ' delivery note number and the row's own warehouse.
                InsertarLineaDetalle(sNumPedido, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strDescripcion"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False, "", CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen"))
                ' The same grid quantity moves from numSalidas to numDevueltas on the load order
                ' record the row came from. That record is matched by EAN, reference, the row's
                ' own strNumPedido, numID and warehouse. Example: a record at numSalidas 5 and
                ' numDevueltas 0, with the row showing 3, ends at 2 and 3.
                cQuery = "UPDATE OrdenesCargaEAN SET" & _
                    " numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False) & ")," & _
                    " numSalidas=numSalidas-(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False) & ")" & _
                    " WHERE strEan='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strEan")), "'", "''") & "' AND " & _
                    " strReferencia='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia")), "'", "''") & "' AND" & _
                    " strNumPedido='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strNumPedido")), "'", "''") & "' AND" & _
                    " numID=" & CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numID") & _
                    " AND numCdAlmacen=" & CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen")
                objFunciones.ExecuteSql(cQuery)
                ' The line is then registered on a load order for the new order. The event dates
                ' are cut to their first 10 characters before CDate, and today's date and time are
                ' passed as text.
                nCdProveedor = objOrdenCarga.AddRefOrdenCargaDesdeControlEventos(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia")), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas")), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strDescripcion")), objFunciones.QuitarNulo(sNumPedido), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen")), CDate(Strings.Left(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, 10)), CDate(Strings.Left(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, 10)), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strLote")), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strEan"), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "bolConfirCantLaser"))
            End If
        Next n

        ' The order is flagged as having a load order only after all lines are in.
        objFunciones.ExecuteSql("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'")

        ' 09/04/2024
        cQuery = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'"
        ' Prices are recalculated over every line of the order, using numPrecio, before the IVA
        ' summary writes numTotalPedido, so the total reflects the lines just added.
        RecalcularPrecios(cQuery, "strNumPedido", "", sNumPedido, "ConPedClientes", True, "numPrecio", False)

        CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumPedido, "PedClientes", "ConPedClientes", "strNumPedido", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)
        CtlEnviarMaterialAlquilado1.lblDEV.Visible = True
        CtlEnviarMaterialAlquilado1.lblOC.Visible = True
        Application.DoEvents()

        ' CrearDocumento builds the delivery note from the order and returns its number. That
        ' number is then used for the delivery note's control line and its IVA total.
        Dim strNumDocu As String = CrearDocumento("Pedido Venta", sNumPedido, Nothing, "", False, False)
        'INSERTAMOS LÍNEAS CONTROL EN PEDIDO Y ALBARÁN PARA VER LAS ACCIONES REALIZADAS --> 29/10/2020
        InsertarLineaControlAlquiler(sNumPedido, "Pedido Venta", objFunciones.Usuario, "SALIDA REALIZADA")
        ' The control lines mark the order as 'SALIDA REALIZADA' and the delivery note as 'ALBARÁN
        ' ALQUILER', recording the current user.
        InsertarLineaControlAlquiler(strNumDocu, "Albarán Venta", objFunciones.Usuario, "ALBARÁN ALQUILER")
        CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalAlbaran", "Alb Ven", strNumDocu, "AlbClientes", "ConAlbClientes", "strNumAlbaran", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

    End Sub

    ''' <summary>
    ''' Adds the selected lines to the order already loaded in the control. OCIgualarAlPedido
    ''' decides whether order and delivery note lines are written, prices recalculated and control
    ''' lines added. With it off, only the load order records are moved and registered.
    ''' </summary>
    Private Sub EnviarMaterialEXISTENTE()

        CtlEnviarMaterialAlquilado1.lblEVE.Visible = True
        Application.DoEvents()

        sNumPedido = CtlEnviarMaterialAlquilado1.sNumPedido
        ' The event id is looked up from the order rather than created, so nIdEvento follows the
        ' existing order's event.
        nIdEvento = objFunciones.Vinculo("PedClientes", "numIdEvento", "strNumPedido", sNumPedido, 1, 0, "")

        CtlEnviarMaterialAlquilado1.lblPED.Visible = True
        Application.DoEvents()
        Dim cQuery As String
        Dim strNumAlba As String

        For n As Integer = 0 To CtlEnviarMaterialAlquilado1.GridAlquiladoView.RowCount
            If CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "bolSelected") = True Then
                If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
                    ' The delivery note is looked up by order for each selected row. With no
                    ' delivery note yet, strNumAlba is empty and only the order gets the line.
                    strNumAlba = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", sNumPedido, 1, 1, "")
                    InsertarLineaDetalle(sNumPedido, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strDescripcion"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False, strNumAlba, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen"))
                    If strNumAlba <> "" Then
                        ' The delivery note line reuses the form-level nIdLineaCon as it stands
                        ' after InsertarLineaDetalle has run. The quantity goes through
                        ' PuntosXComas here but not in the order call.
                        InsertarLineaDetalleAlba(strNumAlba, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strDescripcion"), objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False), False, sNumPedido, nIdLineaCon, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen"))
                    End If
                End If
                ' This is the same numSalidas-to-numDevueltas move as in EnviarMaterialNUEVO, and
                ' it runs for every selected row whatever OCIgualarAlPedido says.
                cQuery = "UPDATE OrdenesCargaEAN SET" & _
                    " numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False) & ")," & _
                    " numSalidas=numSalidas-(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas"), False) & ")" & _
                    " WHERE strEan='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strEan")), "'", "''") & "' AND " & _
                    " strReferencia='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia")), "'", "''") & "' AND" & _
                    " strNumPedido='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strNumPedido")), "'", "''") & "' AND" & _
                    " numID=" & CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numID") & _
                    " AND numCdAlmacen=" & CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen")
                objFunciones.ExecuteSql(cQuery)
                'SE NECESITA INSERTAR EL PROVEEDOR EN LA OC PARA PODER LUEGO DEVOLVERLA A STOCK CORRECTAMENTE LA CANTIDAD SOBRANTE DE MATERIAL --> 29/10/2020
                objOrdenCarga.AddRefOrdenCargaDesdeControlEventos(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strReferencia")), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numSalidas")), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strDescripcion")), objFunciones.QuitarNulo(sNumPedido), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "numCdAlmacen")), CDate(Strings.Left(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, 10)), CDate(Strings.Left(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, 10)), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strLote")), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "strEan"), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(n, "bolConfirCantLaser"))
            End If
        Next n
        'MODIFICAMOS EL PEDIDO ORIGINAL PARA QUE LA CANT. DEPENDA DE LA SELECCIONADA
        If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
            cQuery = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes" & " WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'"
            RecalcularPrecios(cQuery, "strNumPedido", "", sNumPedido, "ConPedClientes", True, "numPrecio", False)
            CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumPedido, "PedClientes", "ConPedClientes", "strNumPedido", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)
        End If
        CtlEnviarMaterialAlquilado1.lblDEV.Visible = True
        CtlEnviarMaterialAlquilado1.lblOC.Visible = True
        Application.DoEvents()

        If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
            ' strNumAlba keeps the value from the last selected row. If no row was selected it is
            ' still Nothing, which VB compares as equal to "", so a new delivery note is created
            ' from the order. Otherwise the existing delivery note's prices are recalculated.
            If strNumAlba = "" Then
                strNumAlba = CrearDocumento("Pedido Venta", sNumPedido, Nothing, "", False, False)
            Else
                cQuery = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes" & " WHERE strNumAlbaran='" & Replace(strNumAlba, "'", "''") & "'"
                RecalcularPrecios(cQuery, "strNumAlbaran", "", strNumAlba, "ConAlbClientes", True, "numPrecio", False)
            End If
            ' The IVA total is recalculated for whichever delivery note was found or created.
            CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalAlbaran", "Alb Ven", strNumAlba, "AlbClientes", "ConAlbClientes", "strNumAlbaran", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

            'INSERTAMOS LÍNEAS CONTROL EN PEDIDO Y ALBARÁN PARA VER LAS ACCIONES REALIZADAS --> 29/10/2020
            InsertarLineaControlAlquiler(sNumPedido, "Pedido Venta", objFunciones.Usuario, "SALIDA REALIZADA")
            InsertarLineaControlAlquiler(strNumAlba, "Albarán Venta", objFunciones.Usuario, "ALBARÁN ALQUILER")
        End If

    End Sub

    ''' <summary>
    ''' Adds one 'Gastos Interno' cost line for the event in nIdEvento, taking its amount from
    ''' numGastosFijos of the event type in the form's slueEvento. nIdEvento must already hold the
    ''' event's id when this is called.
    ''' </summary>
    Private Sub CrearConceptosGastos()
        'INTRODUCIMOS LOS CONCEPTOS DE GASTOS
        'GASTOS 
        Dim numGasto As Single = objFunciones.Vinculo("Eventos", "numGastosFijos", "nCdEvento", slueEvento.EditValue, 0, 0, "")
        'GASTOS EXTRAS FIJOS
        Dim cCampos As String
        Dim cValores As String
        Dim cQuery As String

        cCampos = "numID"
        ' The row key comes from ContadorPorMaximo over CRM_GastosEvento.numID, not from the CRM
        ' counter used for events.
        Dim numID As Integer = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        cValores = numID
        cCampos = cCampos & ",numIdEvento"
        cValores = cValores & "," & nIdEvento
        cCampos = cCampos & ",strConcepto"
        cValores = cValores & ",'Gastos Interno'"
        cCampos = cCampos & ",numGastos"
        ' The amount goes through PuntosXComas before it is placed in the SQL text, as the other
        ' numeric quantities in this file do.
        cValores = cValores & "," & objFunciones.PuntosXComas(numGasto, False)
        cQuery = "INSERT INTO CRM_GastosEvento (" & cCampos & ") VALUES (" & cValores & ")"
        objFunciones.ExecuteSql(cQuery)
    End Sub

End Class
