' Validates quantity edits on customer order lines (ConPedClientes) shown in GridDetallesView and
' carries them into the linked documents. ControlModificarLineas is the entry point. It checks a
' row against its read and delivered counts, then calls ControlLineaDocVinculado. That function
' compares the grid quantity with the saved one and either moves the difference onto the linked
' budget line's served count in ConPreClientes or, for lot lines, hands off to
' ModificarCantidadLotePedido, which rescales every line of the lot and, depending on
' configuration and the rental checkbox, adjusts availability records and load orders. Prices and
' totals are recalculated only after these checks pass, while seTarifa_Click separately reloads
' article data or clears the form depending on whether the typed reference exists.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraDataLayout

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones de Variables"
#End Region
#Region "Control Integridad Documental Pedidos"
    '---------------------------------------------------------------------------------------------------------------
    Public Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean
        'Control de Integridad Documental...
        Dim strSQL As String = "SELECT numCantidad FROM ConPedClientes " &
                               "WHERE nIdConPedCliente= " & GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente") &
                               " AND strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        ' Reads the quantity currently saved for this line before the grid edit is stored; text
        ' values have single quotes doubled, while the grid id is concatenated as it is.
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL)
        Dim objdr As DataRow
        Dim nCantiPedOri As Single
        ' If several rows match, the last one wins; with no rows the saved quantity stays 0, so a
        ' line not yet saved counts as entirely added.
        For Each objdr In dt.Rows
            nCantiPedOri = objdr("numCantidad")
        Next
        '…si no...hay que controlar el total del documento vinculado con lo que va en el pedido
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) = "" And
           objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) = 0 Then
            ' Only lot lines without a linked budget need further work; other unlinked lines are
            ' accepted with no database change.
            If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                strSQL = "SELECT numCantidad, nIdConPedCliente " & "FROM ConPedClientes " & "WHERE nIdConPedCliente= " &
                         GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente") & " AND strNumPedido ='" &
                         Replace(txtNumeroDoc.Text, "'", "''") & "'"
                ' Same query as above but read through QuitarNuloN, so a null saved quantity
                ' becomes 0, which ModificarCantidadLotePedido treats as keeping each line's own
                ' quantity.
                dt = objFunciones.LlenarDataTable(strSQL)
                For Each objdr In dt.Rows
                    nCantiPedOri = objFunciones.QuitarNuloN(objdr("numCantidad"))
                Next
                ' The reference column is passed as the lot argument and is matched against
                ' strLote there; the grid quantity is the new lot total and the saved quantity the
                ' old one.
                ModificarCantidadLotePedido(txtNumeroDoc.Text, GridDetallesView.GetRowCellValue(nRow, "strReferencia"),
                                            GridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantiPedOri,
                                            objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
            ' Unlinked lines return True here; any lot, stock or load-order work has already been
            ' done inside ModificarCantidadLotePedido.
            Return True
        Else
            'Control de Integridad Documental...Tipos de Documentos vinculados
            strSQL = "SELECT numCantidad, numServidas FROM ConPreClientes WHERE nIdConPreCliente= " &
                     objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) &
                     " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "'", "''") & "'"
            ' The budget line's pending amount is ordered minus already served; with no matching
            ' budget row it stays 0, so any increase is refused.
            dt = objFunciones.LlenarDataTable(strSQL)
            Dim numServidasTotal As Single
            For Each objdr In dt.Rows
                numServidasTotal = objdr("numCantidad") - objdr("numServidas")
            Next
            ' Only the change since the last save counts. Example: a budget of 10 with 6 served
            ' leaves 4 pending; a saved order quantity of 3 edited to 8 gives 5, which is above 4,
            ' so the edit is refused with a maximum of 4, while editing to 6 gives 3 and passes.
            Dim nCanti As Single = (GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantiPedOri)
            '…comprobamos que no se supere la cantidad pendiente del presupuesto
            If nCanti > numServidasTotal Then
                ' A zero pending amount means the budget line is used up, so the user is sent to a
                ' new line instead of being shown a maximum.
                If numServidasTotal = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Presupuesto Nº: " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False,
                                        "Introduzca la misma Referencia en otra Línea.", "")
                    Return False
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Presupuesto Nº:  " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False,
                                        "Máxima Cantidad a Añadir: " & numServidasTotal, "")
                    Return False
                End If
            End If
            '…lanzamos la sentencia sql para que tenga en cuenta en el albaran lo que llevamos en el pedido
            strSQL =
                "UPDATE ConPreClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nCanti, False) & ") WHERE strReferencia='" &
                Replace(Convert.ToString(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND strNumPresupuesto='" &
                Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "'", "''") & "' AND " &
                "nIdConPreCliente" & "=" &
                objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente"))
            ' Adds the difference, which is negative when the order quantity is lowered, so the
            ' budget's served count follows the order; in the example above numServidas goes from
            ' 6 to 9.
            objFunciones.ExecuteSql(strSQL)
            Return True
        End If
    End Function
    '------------------------------------------------------------------------------------------------------------------
    Private Sub ModificarCantidadLotePedido(ByVal sNumeroPedido As String, ByVal sLote As String, ByVal nCanti As Single,
                                            ByVal nCantiActual As Single, ByVal numIdLoteConPed As Long)
        'Asignamos en cada registro de pedido una cantidad concreta en base a la proporción de la que se lee en el Grid.
        'Me sirve para que el proceso de grabación sea comun a todos.
        'Al final, la trasacción en el grid será la misma (siempre que en la primera lectura se lean las existencias). Luego ya las modificaciones las controlo.
        '-------------------------------------------------------------------------
        Dim strSQL As String
        Dim numCantiRepartir As Single
        Dim dtDatos As DataTable
        Dim dr As DataRow
        '-----------------------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------------------
        '…configuramos la consulta para saber las lineas afectadas
        strSQL =
            "SELECT nIdConPedCliente, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, numLeidas, strLote, sNumPresupuesto, nIdConPreCliente " &
            "FROM ConPedClientes " & "WHERE strNumPedido='" & Replace(sNumeroPedido, "'", "''") & "' AND strLote='" & Replace(sLote, "'", "''") & "' AND nIdLoteCon=" & numIdLoteConPed
        ' Lines of this order in the same lot, matched on both strLote and nIdLoteCon.
        dtDatos = objFunciones.LlenarDataTable(strSQL)
        For Each dr In dtDatos.Rows
            '…calculamos la proporcion que le toca según la cantidad que lee
            '…primero, el nuevo total a repartir
            If nCantiActual <> 0 Then
                ' Each line is scaled by the same ratio as the lot total. Example: a lot saved at
                ' 10 holding a line of 4, with a new total of 15, gives 4/10*15 = 6.
                numCantiRepartir = (dr("numCantidad") / nCantiActual) * nCanti
            Else
                ' With no previous total there is no ratio, so the line keeps its stored quantity.
                numCantiRepartir = dr("numCantidad")
            End If
            '…aproximamos al entero para que no genere lineas demasiado esotericas
            numCantiRepartir = CInt(numCantiRepartir)
            '…no puede haber una cantidad inferior al que ya se ha albaranado...
            If dr("numServidas") > numCantiRepartir Then 'No se puede poner cantidades inferiores a lo ya servido
                ' The line is floored at what has already been delivered; a computed 2 against 3
                ' served is stored as 3.
                numCantiRepartir = dr("numServidas")
            End If
            ' The WHERE repeats the order number, reference, line id and lot id, so only this one
            ' line is rewritten.
            strSQL =
                "UPDATE ConPedClientes " & "SET numCantidad=" & objFunciones.PuntosXComas(numCantiRepartir, False) & "  " & "WHERE strNumPedido='" & Replace(sNumeroPedido, "'", "''") & "' AND strReferencia='" & Replace(Convert.ToString(dr("strReferencia")), "'", "''") & "' AND nIdConPedCliente=" & dr("nIdConPedCliente") & " AND nIdLoteCon=" & numIdLoteConPed
            Dim numOrdenCargaPed As Integer
            ' Taken before the UPDATE below runs, so it reflects the line as it stood before this
            ' change; it is later compared with the new share to size the load-order adjustment.
            numOrdenCargaPed = objFunciones.Vinculo("ConPedClientes", "numCantidad", "nIdConPedCliente", dr("nIdConPedCliente"), Funciones.NumTipoDato.NumInteger, Funciones.NumTipoDato.NumInteger, "")
            objFunciones.ExecuteSql(strSQL)
            '…si controlamos el stock lo hacemos
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And
               (dr("strReferencia") <> ".") And chkAlquiler.Checked Then
                '…primero el Presupuesto
                strSQL =
                    "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente " & "FROM ConPreClientes " &
                    "WHERE strNumPresupuesto = '" & Replace(Convert.ToString(dr("sNumPresupuesto")), "'", "''") & "' AND nIdConPreCliente=" & dr("nIdConPreCliente")

                Dim dtDatosPre As DataTable = objFunciones.LlenarDataTable(strSQL)
                Dim objdrPre As DataRow
                ' Any result other than exactly one matching budget row skips the budget step.
                If dtDatosPre.Rows.Count = 1 Then
                    objdrPre = dtDatosPre.Rows(0)
                    '…comprobamos que quede cantidad
                    If objdrPre("numCantidad") - objdrPre("numServidas") <> 0 Then
                        ' Budget availability is created from the new line share minus what the
                        ' budget has already served, and only while the budget line still has
                        ' something pending.
                        objDisponibilidad.CrearDisponibilidad("Presupuesto", objdrPre("strNumPresupuesto"), objdrPre("strReferencia"), objdrPre("nIdConPreCliente"), objdrPre("numCdAlmacen"), objdrPre("fecFechaInicio"), objdrPre("fecFechaFin"), numCantiRepartir - objdrPre("numServidas"), "CREAR", lstProcesos)
                    End If
                End If
                ' The order's own availability is modified by the new share minus the units
                ' already delivered on this line.
                objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc.Text, dr("strReferencia"), dr("nIdConPedCliente"), dr("numCdAlmacen"), dr("fecFechaInicio"), dr("fecFechaFin"), numCantiRepartir - dr("numServidas"), "MODIFICAR", lstProcesos)
                '…segundo, el presupuesto de nuevo por si hay mas lineas que recogen el Stock del Pedido
                strSQL =
                    "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente " & "FROM ConPreClientes " &
                    "WHERE strNumPresupuesto = '" & Replace(Convert.ToString(dr("sNumPresupuesto")), "'", "''") & "' AND nIdConPreCliente=" & dr("nIdConPreCliente")
                ' Rereads the same budget line after the order availability call and repeats the
                ' budget step with the current served count.
                dtDatosPre = objFunciones.LlenarDataTable(strSQL)
                If dtDatosPre.Rows.Count = 1 Then
                    objdrPre = dtDatosPre.Rows(0)
                    '…comprobamos que quede cantidad
                    If objdrPre("numCantidad") - objdrPre("numServidas") <> 0 Then
                        objDisponibilidad.CrearDisponibilidad("Presupuesto", objdrPre("strNumPresupuesto"), objdrPre("strReferencia"), objdrPre("nIdConPreCliente"), objdrPre("numCdAlmacen"), objdrPre("fecFechaInicio"), objdrPre("fecFechaFin"), numCantiRepartir - objdrPre("numServidas"), "CREAR", lstProcesos)
                    End If
                End If
            End If
            'Controlamos los lotes a partir de la cantidad en ordenes de carga
            If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked And (dr("strReferencia") <> ".") Then
                'Si he solicitado un lote ya habrá un orden de carga vinculado con sus cantidades correspondientes...
                If objFunciones.QuitarNuloN(numOrdenCargaPed) > 0 Then
                    ' Articles with bolConfirCantLaser set go through the Aumentar and Disminuir
                    ' calls on the load order; the others go through Añadir and Eliminar.
                    Dim bolLaserLote As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia",
                                                                       dr("strReferencia"), Funciones.NumTipoDato.NumString, Funciones.NumTipoDato.NumBoolean, "")
                    ' Growth adds the difference to the load order; a previous 8 and a new share
                    ' of 11 add 3 units, while equal quantities fall to the Else branch.
                    If objFunciones.QuitarNuloN(numCantiRepartir) > objFunciones.QuitarNuloN(numOrdenCargaPed) Then
                        '…si no se ha procedido a cargar desde el terminal aumentamos
                        If Not bolLaserLote Then
                            objOrdenCarga.AñadirReferenciaOrdenCarga(dr("strReferencia"), objFunciones.QuitarNuloN(numCantiRepartir - numOrdenCargaPed), dr("strDescripcion"), txtNumeroDoc.Text, dr("numCdAlmacen"), dr("fecFechaInicio"), dr("fecFechaFin"), dr("strLote"))
                        Else
                            objOrdenCarga.AumentarRefPorCantidadOrdenCarga(dr("strReferencia"), objFunciones.QuitarNuloN(numCantiRepartir - numOrdenCargaPed), txtNumeroDoc.Text, dr("numCdAlmacen"))
                        End If

                    Else
                        ' Units on the load order not yet read; a reduction may not take away
                        ' units that were already read.
                        Dim numCantiLeidasDif As Single = objFunciones.QuitarNuloN(numOrdenCargaPed) - dr("numLeidas")
                        ' Example: a previous 8 with 5 read leaves 3 unread, so a new share of 6
                        ' removes 2 and goes ahead, while a new share of 4 would remove 4 and is
                        ' skipped, leaving the load order unchanged.
                        If objFunciones.QuitarNuloN(numOrdenCargaPed) - numCantiRepartir <= numCantiLeidasDif Then
                            '…si no se ha procedido a cargar desde el terminal disminuimos
                            If Not bolLaserLote Then
                                objOrdenCarga.EliminarReferenciaOrdenCarga(dr("strReferencia"), objFunciones.QuitarNuloN(numOrdenCargaPed) - numCantiRepartir, sNumeroPedido, dr("numCdAlmacen"))
                            Else
                                objOrdenCarga.DisminuirRefPorCantidadOrdenCarga(dr("strReferencia"), objFunciones.QuitarNuloN(numOrdenCargaPed) - numCantiRepartir, txtNumeroDoc.Text, dr("numCdAlmacen"))
                            End If
                        End If

                    End If
                End If
            End If
        Next
    End Sub
    '-----------------------------------------------------------------------------------------------------------------
#End Region
    ''' <summary>
    ''' Returns True only when every check passes and prices are recalculated; each Exit Function
    ''' leaves the default False, including the null-quantity cases.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        '-----------------------------------------------------------------------------
        '---------------INTEGRIDAD DE CANTIDADES (STOCKS Y CANTIDADES)---------------
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' In edit mode a null quantity or a null served count ends the check with no message
            ' and without touching the linked documents.
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                Exit Function
            End If
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                Exit Function
            End If
            '...control Cantidad inferior a la Leída
            If CSng(GridDetallesView.GetRowCellValue(nRow, "numLeidas")) > CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                objMsgBoxVoz.Show("La Cantidad no Puede ser Inferior a las Leídas", False, False, False, "", "")
                ' MostrarDetalles is called before each rejection so the detail grid is reloaded.
                MostrarDetalles()
                Return False
            End If
            '...no puede poner una cantidad inferior a la albaranada
            If CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Albaranadas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
        End If
        '...no puede un lote estar con cantidad cero
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) And
           CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            ' Applies in any mode; a zero lot total would scale every line of the lot down to its
            ' served count.
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
            Exit Function
        End If
        '-----------------------------------------------------------------------------
        '-----------------------------------------------------------------------------
        'Si LA Cantidad Pedida me la sirven anticipadamente me genera vinculación sobre esa cantidad servida
        'No puede modificarse -.Pq generaría descuadre
        '-----------------------------------------------------------------------------
        If txtNumeroDoc.Text = "" Then txtNumeroDoc.Text = objFunciones.UsuarioNum
        ' The document number set just above is used by every query in ControlLineaDocVinculado,
        ' and a False from it stops here before prices are touched.
        ControlModificarLineas = ControlLineaDocVinculado(nRow)
        If Not ControlModificarLineas Then
            Exit Function
        End If
        '-----------------------------------------------------------------------------
        RecalcularPrecios("Select strReferencia FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'",
                          "strNumPedido", "nIdConPedCliente", txtNumeroDoc.Text, "ConPedClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        ' Totals are refreshed only after RecalcularPrecios has gone over every reference of the
        ' order.
        MostrarTotales()
        ControlModificarLineas = True
    End Function

    ''' <summary>
    ''' Looks up the typed reference in Articulos; a match reloads its data through InformacionRef,
    ''' otherwise the tariff selector is reset from txtTarifa and the form data is cleared through
    ''' BorrarDatos.
    ''' </summary>
    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        Dim sTamaño As String
        sTamaño = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text,
                                       Funciones.NumTipoDato.NumString, Funciones.NumTipoDato.NumString, "")
        If sTamaño <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            seTarifa.EditValue = txtTarifa.EditValue
            Call BorrarDatos()
        End If
    End Sub
End Class
