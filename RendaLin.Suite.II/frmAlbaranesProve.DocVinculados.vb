' Opens a new supplier delivery note pre-filled for one supplier, and checks a line's edited
' quantity against the purchase order line it came from. ControlLineaDocVinculado compares the
' grid quantity of a row with the quantity already saved in ConAlbProveedores. For an order-linked
' line, it adds the difference to the order's numServidas only when the order still has that much
' pending. For an unlinked lot line, it passes the change to ModificarCantidadLoteAlbaran, which
' rescales each saved lot row and, on rental notes with availability control, recalculates
' availability. All queries are built as text, with string values passed through TextoSql.
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "**************************************** Variables Globales ****************************************"

#End Region

    ''' <summary>
    ''' Opens a new note in add mode for the supplier with code nCdCodigo and leaves the form ready
    ''' for entering articles by reference. Nothing happens unless ControlLicencia returns True.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)
        Dim bLicencia As Boolean = ControlLicencia()
        If bLicencia = False Then Exit Sub
        Altas(True)
        slueNombre.Text = sNombre
        ' DoEvents lets the form process pending messages after the name is set and before
        ' supplier data is loaded from the code.
        Application.DoEvents()
        MostrarDatosProveedor(" WHERE numCdProveedor =" & nCdCodigo)
        ' When the user has no default warehouse configured, warehouse 1 is used.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> Nothing Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If
        GridDetalles.Visible = True
        NavigationFramePie.Visible = True

        NavigationAltasRef.SelectedPageIndex = 1

        Me.CtlBarraMtoGestion1.aceDetalles.Visible = True
        tnpAñadir.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()
        ' If the name did not resolve, the lookup popup opens so the user can pick the supplier.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If


    End Sub

    ''' <summary>
    ''' Returns True when the row's change is accepted. When a quantity limit message is shown, Exit
    ''' Function returns the Boolean default, False.
    ''' </summary>
    Public Function ControlLineaDocVinculado(nRow As Integer) As Boolean

        ' This is the quantity already saved for the line. If no row matches, nCantiVinculado
        ' stays 0, so the whole grid quantity counts as new.
        Dim sql1 As String = "SELECT numCantidad FROM ConAlbProveedores WHERE nIdConAlbProve= " & GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve") & " AND strNumAlbaran='" & TextoSql(txtNumeroDoc.Text) & "'"
        Dim dc1 As DataTable = objFunciones.LlenarDataTable(sql1)
        Dim dr1 As DataRow
        Dim nCantiVinculado As Single
        For Each dr1 In dc1.Rows
            nCantiVinculado = dr1.Item("numCantidad")
        Next
        Dim nCantiActu As Single
        Dim nCantiMax As Single

        ' A line with neither an order number nor an order line id is not tied to an order, so no
        ' limit applies to it.
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")) = "" And objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) = 0 Then
            If GridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                sql1 = "SELECT numCantidad, nIdConAlbProve FROM ConAlbProveedores WHERE nIdConAlbProve= " & GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve") & " AND strNumAlbaran ='" & TextoSql(txtNumeroDoc.Text) & "'"
                dc1 = objFunciones.LlenarDataTable(sql1)
                For Each dr1 In dc1.Rows
                    nCantiVinculado = objFunciones.QuitarNuloN(dr1.Item("numCantidad"))
                Next
                ' The line's reference is passed as the lot argument, together with the new grid
                ' quantity and the saved quantity, so the lot's rows are scaled by their ratio.
                Me.ModificarCantidadLoteAlbaran(txtNumeroDoc.Text, GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantiVinculado, objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
            Return True
        Else
            Dim sql2 As String = "SELECT numCantidad, numServidas FROM ConPedProveedores WHERE nIdConPedProve= " & objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) & " AND strNumPedido='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido"))) & "'"
            Dim dc2 As DataTable = objFunciones.LlenarDataTable(sql2)
            Dim dr2 As DataRow
            For Each dr2 In dc2.Rows
                ' This is the pending quantity of the order line. It is 0 when no order row is
                ' found.
                nCantiActu = dr2.Item("numCantidad") - dr2.Item("numServidas")
            Next

            ' nCantiMax is the increase this edit adds over the saved quantity, and it is negative
            ' when the quantity drops. For example, an order of 10 with 6 served leaves 4 pending.
            ' A saved 3 and a grid 6 gives an increase of 3, which is accepted. A grid 8 gives 5,
            ' which is rejected with a maximum of 4.
            nCantiMax = GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantiVinculado


            If nCantiMax > nCantiActu Then
                ' With nothing left pending, the message asks for the reference on another line
                ' instead of giving a maximum.
                If nCantiActu = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Pedido Nº: " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                    Exit Function
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Pedido Nº:  " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & nCantiActu, "")
                    Exit Function
                End If
            Else
                Dim sqlUpdate As String
                ' numServidas grows by the increase, or shrinks when it is negative, so a later
                ' check compares against the updated pending amount.
                sqlUpdate = "UPDATE ConPedProveedores SET numServidas=numServidas+(" + objFunciones.PuntosXComas(nCantiMax, False) + ") WHERE strReferencia='" & TextoSql(GridDetallesView.GetRowCellValue(nRow, "strReferencia")) &
                            "' AND strNumPedido='" & TextoSql(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido"))) & "' AND " & "nIdConPedProve" & "=" & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))
                objFunciones.ExecuteSql(sqlUpdate)
                Return True
            End If

        End If


    End Function

    Private Function TextoSql(valor As Object) As String
        ' Doubles single quotes so a value cannot close the SQL string literal. Nothing becomes an
        ' empty string through Convert.ToString.
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rows are chosen by note number, by strLote equal to sLote, and by nIdLoteCon.
    ''' </summary>
    Private Sub ModificarCantidadLoteAlbaran(sNumeroAlbaran As String, sLote As String, nCanti As Single, nCantiActual As Single, numIdLoteConPed As Long)

        Dim sqlSelectalb1, sqlUpdatePedido11 As String
        Dim numCantidad As Single
        Dim dcresult11 As DataTable
        Dim dr1 As DataRow
        Dim drPedido As DataRow
        sqlSelectalb1 = "SELECT nIdConAlbProve, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, strLote, sNumPedido, nIdConPedProve FROM ConAlbProveedores WHERE strNumAlbaran='" & TextoSql(sNumeroAlbaran) & "' AND strLote='" & TextoSql(sLote) & "' AND nIdLoteCon=" & numIdLoteConPed
        dcresult11 = objFunciones.LlenarDataTable(sqlSelectalb1)
        Dim nIdConPedProve As Integer

        For Each dr1 In dcresult11.Rows
            If nCantiActual <> 0 Then
                ' Each row keeps its proportion to the lot. For example, a row of 4 in a lot going
                ' from 2 to 3 becomes 4 / 2 * 3 = 6. When the saved quantity is 0, the row keeps
                ' its own quantity.
                numCantidad = (dr1("numCantidad") / nCantiActual) * nCanti
            Else
                numCantidad = dr1("numCantidad")
            End If
            ' CInt rounds to a whole number and sends halves to the even value, so 2.5 becomes 2.
            numCantidad = CInt(numCantidad)
            ' The new quantity never drops below what has already been served from that row.
            If dr1("numServidas") > numCantidad Then
                numCantidad = dr1("numServidas")
            End If
            sqlUpdatePedido11 = "UPDATE ConAlbProveedores SET numCantidad=" + objFunciones.PuntosXComas(numCantidad, False) + "  WHERE strNumAlbaran='" & TextoSql(sNumeroAlbaran) & "' AND strReferencia='" & TextoSql(dr1("strReferencia")) & "' AND nIdConAlbProve=" & dr1("nIdConAlbProve") & " AND nIdLoteCon=" & numIdLoteConPed
            nIdConPedProve = objFunciones.Vinculo("ConAlbProveedores", "numCantidad", "nIdConAlbProve", dr1("nIdConAlbProve"))
            ' The row update runs first. Availability is then recalculated only when
            ' ControlDisponibilidad is on, the reference is not "." and the rental box is checked.
            objFunciones.ExecuteSql(sqlUpdatePedido11)
            '  GESTION DE DISPONIBILIDAD
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And dr1("strReferencia") <> "." And chkAlquiler.Checked Then
                '  VINCULO 
                sqlSelectalb1 = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve FROM ConPedProveedores WHERE strNumPedido = '" & TextoSql(dr1("sNumPedido")) & "' AND nIdConPedProve=" & dr1("nIdConPedProve")
                ' The For Each keeps enumerating the rows read before the loop. Reassigning
                ' dcresult11 here only changes the variable.
                dcresult11 = objFunciones.LlenarDataTable(sqlSelectalb1)
                If dcresult11.Rows.Count = 1 Then
                    drPedido = dcresult11.Rows(0)
                    ' Availability for the order line is based on its pending amount, numCantidad
                    ' minus numServidas.
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", drPedido("strNumPedido"), drPedido("strReferencia"), drPedido("nIdConPedProve"), drPedido("numCdAlmacen"), drPedido("fecFechaInicio"), drPedido("fecFechaFin"), drPedido("numCantidad") - drPedido("numServidas"), "MODIFICAR", lstProcesos)
                End If
                ' The note line's availability uses the new quantity minus what it has already
                ' served.
                objDisponibilidad.CrearDisponibilidad("AlbaránCompra", txtNumeroDoc.Text, dr1("strReferencia"), dr1("nIdConAlbProve"), dr1("numCdAlmacen"), dr1("fecFechaInicio"), dr1("fecFechaFin"), numCantidad - dr1("numServidas"), "MODIFICAR", lstProcesos)

                '  VINCULO 
                sqlSelectalb1 = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve FROM ConPedProveedores WHERE strNumPedido = '" & TextoSql(dr1("sNumPedido")) & "' AND nIdConPedProve=" & dr1("nIdConPedProve")
                dcresult11 = objFunciones.LlenarDataTable(sqlSelectalb1)
                If dcresult11.Rows.Count = 1 Then
                    drPedido = dcresult11.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", drPedido("strNumPedido"), drPedido("strReferencia"), drPedido("nIdConPedProve"), drPedido("numCdAlmacen"), drPedido("fecFechaInicio"), drPedido("fecFechaFin"), drPedido("numCantidad") - drPedido("numServidas"), "MODIFICAR", lstProcesos)
                End If

            End If


        Next

    End Sub


End Class
