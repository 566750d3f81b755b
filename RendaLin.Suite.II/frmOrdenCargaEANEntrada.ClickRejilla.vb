' Handles clicks on the icon and notes cells of the rented material grid, with each column
' starting a different action on the focused order row: returning a sub-rental line, sending units
' to the lost material agenda, opening a repair order, returning a sub-rented article, or showing
' the event place in a popup. The write paths build SQL text directly and update the per-store
' Almacen table, Articulos_Ean and OrdenesCargaEAN. The lost and repair paths then load an EAN and
' a quantity into txtCodBarras and txtCantidad and call BuscarCodigoBarras, so the units are
' returned through the normal scan path. The return paths list the order notes, quantity and
' description in lstDevoluciones and refresh the remaining counts with FaltanPorleer.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Extensions

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridAlquiladoView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridAlquiladoView.RowCellClick
        Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Every cell read below uses the row that is focused when the click arrives, and each case
        ' works on this handle.
        Dim fila As Integer = GridView.FocusedRowHandle
        Dim Sql As String
        Dim sWhere As String
        Dim dtsAgendaPend As DataTable
        Dim rowAgendaPend As DataRow
        Dim iLei As Single
        Dim strObser As String
        Dim strEan As String = objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strEan"))
        Dim strReferencia As String = objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strReferencia"))
        Dim bSubAlquiler As Boolean
        ' Lets pending UI messages run before the click is processed.
        Application.DoEvents()
        ' When bCopiarEan is set, a click on any column first puts the row's EAN in the scan box.
        ' The lost and repair paths later replace it with their own value.
        If bCopiarEan = True Then
            txtCodBarras.Text = strEan
        End If

        ' Read for every click from the article record, not from the grid row. The lost and repair
        ' icons act only when it is False, and the sub-rental return icon acts only when it is
        ' True.
        bSubAlquiler = objFunciones.Vinculo("Articulos", "bolSubAlquiler", "strReferencia", objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strReferencia")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
        Select Case e.Column.FieldName
            Case "imgAñadir"
                fila = GridView.FocusedRowHandle
                ' Only rows whose EAN column holds this marker text and whose quantities are not
                ' laser-confirmed can be returned here. Any other row leaves the click with no
                ' effect, and focus is not moved.
                If GridView.GetRowCellValue(fila, "strEan") <> "Mat. SubAlq." Then Exit Sub
                If GridView.GetRowCellValue(fila, "bolConfirCantLaser") = True Then Exit Sub
                Dim result As MsgBoxResult
                result = objMsgBoxVoz.Show("ATENCION" & vbCrLf & vbCrLf & "¿Desea Realizar la Devolución del Artículo: " & vbCrLf & GridView.GetRowCellValue(fila, "strDescripcion") & "?" & vbCrLf & vbCrLf & "Artículo de SUBALQUILER", False, True, False, "", "")
                If result <> MsgBoxResult.Yes Then Exit Sub
                ' The order row is matched by numID alone and must still have units out. When it
                ' has none left, or there is no match, nothing is written.
                Sql = "SELECT * FROM OrdenesCargaEAN WHERE numID=" & GridView.GetRowCellValue(fila, "numID") & " AND numSalidas>0"
                dtsAgendaPend = objFunciones.LlenarDataTable(Sql)
                If dtsAgendaPend.Rows.Count = 1 Then
                    ' Returns one unit against that row and moves it to the branch store. No
                    ' Almacen stock counter is changed on this path.
                    Sql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(1), numSalidas=numSalidas-(1), strIdOperarioDev='" & ValorTextoSql(slueUsuario.Text) & "', fecFechaDev='" & Format(Date.Now, "dd/MM/yyyy") & "', HoraDev='" & Format(Date.Now, "HH:mm") & "',numCdAlmacen=" & slueAlmaDelegacion.EditValue & " WHERE numID=" & GridView.GetRowCellValue(fila, "numID")
                    objFunciones.ExecuteSql(Sql)
                    rowAgendaPend = dtsAgendaPend.Rows(0)
                    ' The row was read before the update, so it still holds the old numSalidas.
                    ' Because the query required numSalidas>0, iLei stays 1 unless less than one
                    ' unit was out; with 0.5 out, 0.5 is the quantity shown.
                    iLei = 1
                    If rowAgendaPend("numSalidas") < iLei Then iLei = rowAgendaPend("numSalidas")
                    strObser = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", rowAgendaPend("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    lstDevoluciones.Items.Add(strObser)
                    lstDevoluciones.Items.Add(iLei & " - " & rowAgendaPend("strEan"))
                    lstDevoluciones.Items.Add(rowAgendaPend("strDescripcion"))
                    lstDevoluciones.Items.Add("")
                    lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                    'Borramos la linea del Grid
                    GridView.DeleteSelectedRows()
                    ' FaltanPorleer runs only after the line has been removed from the grid and
                    ' the grid has been updated.
                    GridView.UpdateCurrentRow()
                    FaltanPorleer()
                End If
            Case "imgEliminarEan"
                If bSubAlquiler = False Then
                    'REGISTRO A LA AGENDA DE PERDIDOS
                    Dim result As MsgBoxResult
                    result = objMsgBoxVoz.Show("¿Desea Enviar esta Referencia a la Agenda de Perdidos?", False, True, False, "", "")
                    ' Only a No answer stops here. Any other result goes on to register the loss.
                    If result = MsgBoxResult.No Then Exit Sub
                    Dim numId As Long
                    Dim strDevol As String = ""
                    ' For articles without laser-confirmed quantities, an EAN that is already in
                    ' the lost agenda is refused, with the same error display and input reset as a
                    ' rejected scan. Laser-confirmed rows skip this check, so the same EAN can be
                    ' added again.
                    If Not CBool(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "bolConfirCantLaser"))) Then
                        strDevol = objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strEan")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                        If strDevol <> "" Then
                            lstDevoluciones.Items.Add(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strEan")))
                            lstDevoluciones.Items.Add("Agenda de Material Perdido")
                            objMsgBoxVoz.AlertaSonoraError("")
                            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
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
                    ' The new Id comes from a maximum-based counter on the agenda table, taken
                    ' just before the row is built.
                    numId = objFunciones.ContadorPorMaximo("AgendaPendienteDev", "Id")
                    Dim strCampos As String = "Id"
                    Dim strValues As String = numId
                    strCampos &= ",fecPrevistaDevo" : strValues &= ",'" & Format(Date.Now, "dd/MM/yyyy") & "'"
                    ' The delivery note is found from the row's order number. The client number is
                    ' then looked up from that delivery note, so it depends on the first lookup
                    ' finding a note.
                    strCampos &= ",strNumAlbaran" : Dim strAlbaran As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", GridView.GetRowCellValue(fila, "strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    strValues &= ",'" & ValorTextoSql(strAlbaran) & "'"
                    strCampos &= ",numCdCliente" : Dim IdCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", strAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Real, "")
                    strValues &= "," & IdCliente
                    strCampos &= ",strNombre" : strValues &= ",'" & Replace("" & GridView.GetRowCellValue(fila, "strNomCliente"), "'", "''") & "'"
                    strCampos &= ",strReferencia" : strValues &= ",'" & ValorTextoSql(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strReferencia"))) & "'"
                    strCampos &= ",strEan" : strValues &= ",'" & ValorTextoSql(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strEan"))) & "'"
                    strCampos &= ",strDescripcion" : strValues &= ",'" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strDescripcion")), "'", "''") & "'"
                    ' The row's whole outstanding quantity goes to the agenda, formatted by
                    ' PuntosXComas for the SQL text.
                    strCampos &= ",numCantidad" : strValues &= "," & objFunciones.PuntosXComas(GridView.GetRowCellValue(fila, "numSalidas"), False)
                    strCampos &= ",numCdAlmacen" : strValues &= "," & GridView.GetRowCellValue(fila, "numCdAlmacen")

                    ' Event data is added only when the order points to an event. With numIdEvento
                    ' 0, the four event columns are left out of the insert.
                    Dim iIdEvento As Long = objFunciones.Vinculo("PedClientes", "numIdEvento", "strNumPedido", GridView.GetRowCellValue(fila, "strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Real, "")
                    If iIdEvento <> 0 Then
                        Dim strLugar As String = objFunciones.Vinculo("CRM_Eventos", "sLugar", "numID", iIdEvento, Funciones.NumTipoDato.Real, Funciones.NumTipoDato.Texto, "")
                        Dim iIdEspacio As Long = objFunciones.Vinculo("CRM_Eventos", "numIdEspacio", "numID", iIdEvento, Funciones.NumTipoDato.Real, Funciones.NumTipoDato.Real, "")
                        Dim strNombreEspacio As String = objFunciones.Vinculo("CRM_Espacios", "strEspacio", "numIdEspacio", iIdEspacio, Funciones.NumTipoDato.Real, Funciones.NumTipoDato.Texto, "")
                        Dim strNombreEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", iIdEvento, Funciones.NumTipoDato.Real, Funciones.NumTipoDato.Texto, "")
                        strCampos &= ",strLugar" : strValues &= ",'" & Replace(objFunciones.QuitarNulo(strLugar), "'", "''") & "'"
                        strCampos &= ",strNombreEspacio" : strValues &= ",'" & Replace(objFunciones.QuitarNulo(strNombreEspacio), "'", "''") & "'"
                        strCampos &= ",IdEvento" : strValues &= "," & iIdEvento
                        strCampos &= ",strNombreEvento" : strValues &= ",'" & Replace(objFunciones.QuitarNulo(strNombreEvento), "'", "''") & "'"
                    End If
                    Sql = "INSERT INTO AgendaPendienteDev (" & strCampos & ") VALUES (" & strValues & ")"
                    objFunciones.ExecuteSql(Sql)
                    ' The agenda units leave available stock in the row's own store, not the
                    ' branch store. The next statement records the same count on the matching
                    ' Articulos_Ean record of that store.
                    Sql = "UPDATE Almacen" & GridView.GetRowCellValue(fila, "numCdAlmacen") & " SET nAgendaPend=nAgendaPend+(" & objFunciones.PuntosXComas(GridView.GetRowCellValue(fila, "numSalidas"), False) & "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(GridView.GetRowCellValue(fila, "numSalidas"), False) & ") WHERE IdArticulo='" & ValorTextoSql(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strReferencia"))) & "'"
                    objFunciones.ExecuteSql(Sql)
                    Sql = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend+(" & objFunciones.PuntosXComas(GridView.GetRowCellValue(fila, "numSalidas"), False) & ") WHERE strReferencia='" & ValorTextoSql(GridView.GetRowCellValue(fila, "strReferencia")) & "' AND strEan='" & ValorTextoSql(GridView.GetRowCellValue(fila, "strEan")) & "' AND numCdAlmacen=" & GridView.GetRowCellValue(fila, "numCdAlmacen")
                    objFunciones.ExecuteSql(Sql)
                    ' Loads the row's EAN and its whole outstanding quantity, so that
                    ' BuscarCodigoBarras returns those units against the load orders.
                    txtCodBarras.Text = GridView.GetRowCellValue(fila, "strEan")
                    txtCantidad.EditValue = GridView.GetRowCellValue(fila, "numSalidas")
                    Application.DoEvents()
                    ' True is passed through to EstadoCodigoBarras. For a non-revision article
                    ' with numSalidas 2, in the branch store, the agenda update lowers
                    ' nDisponibleEans by 2 and the return raises it by 2 again, while
                    ' numAlquiladasVen falls by 2 and nAgendaPend stays 2 higher.
                    BuscarCodigoBarras(True)
                    txtCodBarras.Focus()
                End If

            Case "imgOrdenRepa"
                If bSubAlquiler = False Then
                    Dim result As MsgBoxResult
                    result = objMsgBoxVoz.Show("¿Desea Crear una Orden de Reparación?", False, True, False, "", "")
                    If result = MsgBoxResult.No Then Exit Sub
                    ' Keeps this row focused, because the pending repair lookup below reads
                    ' through the focused row.
                    GridView.FocusedRowHandle = fila
                    Dim bolConfirCantLaser As Boolean
                    bolConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strReferencia")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                    ' The checks below run only for articles without laser-confirmed quantities. A
                    ' unit still out, a unit in the lost agenda, a unit already in repair, or a
                    ' pending repair order each blocks the request. Laser-confirmed articles go
                    ' straight to the diagnosis.
                    If bolConfirCantLaser = False Then
                        'Para articulos que no tienen confirmadas las cantidades con Laser no se manda a Reparacion si está Activo
                        If objFunciones.QuitarNuloN(GridView.GetRowCellValue(fila, "numCantidad")) <> 0 Then
                            objMsgBoxVoz.Show("Este Código de Barras está Alquilado" & vbCrLf & "No se puede enviar a Reparaciones", False, False, False, "", "")
                            Exit Sub
                        End If
                        If objFunciones.QuitarNuloN(GridView.GetRowCellValue(fila, "nAgendaPend")) <> 0 Then
                            objMsgBoxVoz.Show("Este Código de Barras se Encuentra en la Agenda de Devoluciones Pendientes" & vbCrLf & "No se puede Enviar a Reparaciones", False, False, False, "", "")
                            Exit Sub
                        End If
                        If objFunciones.QuitarNuloN(GridView.GetRowCellValue(fila, "nReparaciones")) <> 0 Then
                            objMsgBoxVoz.Show("Este Código de Barras ya está en Reparaciones", False, False, False, "", "")
                            Exit Sub
                        End If

                        Sql = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & ValorTextoSql(GridView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan = '" & ValorTextoSql(GridView.GetFocusedRowCellValue("strEan")) & "' AND strEstado='Pendiente'"
                        dtsAgendaPend = objFunciones.LlenarDataTable(Sql)
                        If dtsAgendaPend.Rows.Count > 0 Then
                            rowAgendaPend = dtsAgendaPend.Rows(0)
                            objMsgBoxVoz.Show("Ya existe una Orden de Reparación para el Código de Barras " & GridView.GetFocusedRowCellValue("strEan") & vbCrLf & vbCrLf & "Orden de Reparación Nº " & rowAgendaPend("strNumOrden"), False, False, False, "", "")
                            Exit Sub
                        End If
                    End If

                    ' InputBox gives an empty string when it is cancelled, so both cancelling and
                    ' leaving the diagnosis blank stop here before anything is written.
                    Dim diagnostico As String = InputBox("Introduzca el Diagnóstico", "Orden de Reparación")
                    If diagnostico = "" Then
                        objMsgBoxVoz.Show("PROCESO CANCELADO", False, False, False, "", "")
                        Exit Sub
                    End If
                    ' The sequence is kept per year for series A. ComponerNumeroDoc then builds
                    ' the order number from the series, the year and that value.
                    Dim strNumOrden As String = objFunciones.Contador("ORDENREPARACION" & Year(Date.Now), "A")
                    strNumOrden = objFunciones.ComponerNumeroDoc("A", Year(Date.Now), strNumOrden)
                    Dim strCampos As String = "strNumOrden"
                    Dim strValues As String = "'" & ValorTextoSql(strNumOrden) & "'"
                    strCampos &= ",strSerie" : strValues &= ",'A'"
                    ' Date.Now is written with the current culture's default format, unlike the
                    ' dd/MM/yyyy strings used elsewhere.
                    strCampos &= ",fecFecha" : strValues &= ",'" & Date.Now & "'"
                    strCampos &= ",numCdAlmacen" : strValues &= "," & GridView.GetRowCellValue(fila, "numCdAlmacen")
                    strCampos &= ",strIdOperario" : strValues &= ",'" & ValorTextoSql(objFunciones.Usuario) & "'"
                    strCampos &= ",strObservaciones" : strValues &= ",'Reparación Enviada desde Entrada de Material'"
                    strCampos &= ",strReferencia" : strValues &= ",'" & ValorTextoSql(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strReferencia"))) & "'"
                    strCampos &= ",strDescripcion" : strValues &= ",'" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strDescripcion")), "'", "''") & "'"
                    strCampos &= ",strDiagnostico"
                    strValues &= ",'" & Replace(objFunciones.QuitarNulo(diagnostico), "'", "''") & "'"
                    strCampos &= ",strNumSerie" : strValues &= ",'" & ValorTextoSql(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strNumSerie"))) & "'"
                    strCampos &= ",strEan" : strValues &= ",'" & ValorTextoSql(objFunciones.QuitarNulo(GridView.GetRowCellValue(fila, "strEan"))) & "'"
                    strCampos &= ",strEstado" : strValues &= ",'Pendiente'"

                    ' The EAN read at the start of the click and one unit are loaded, so the scan
                    ' below returns a single unit.
                    txtCodBarras.Text = strEan
                    txtCantidad.EditValue = 1
                    ' One unit leaves available stock for repair in the row's store, and the EAN
                    ' record in that store counts it. Both updates run before the scan returns the
                    ' unit.
                    objFunciones.ExecuteSql("UPDATE Almacen" & GridView.GetRowCellValue(fila, "numCdAlmacen") & " SET nReparaciones=nReparaciones+1, nDisponibleEans = nDisponibleEans - 1 WHERE IdArticulo='" & ValorTextoSql(strReferencia) & "'")
                    objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & ValorTextoSql(strReferencia) & "' AND strEan='" & ValorTextoSql(strEan) & "' AND numCdAlmacen=" & GridView.GetRowCellValue(fila, "numCdAlmacen"))
                    ' Runs with the normal status check. BuscarCodigoBarras returns no result, so
                    ' the repair order insert below runs after it in every case.
                    BuscarCodigoBarras(False)
                    objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & strCampos & ") VALUES (" & strValues & ")")
                    txtCodBarras.Focus()
                End If

            ' Acts only when both the article record and the grid row mark the article as
            ' sub-rented.
            Case "imgDevolSubAlquiler"
                If bSubAlquiler = False Then Exit Sub
                If GridView.GetRowCellValue(fila, "bolSubAlquiler") = False Then Exit Sub
                Dim result As MsgBoxResult
                result = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de este Articulo de subAlquiler?", False, True, False, "", "")
                If result = MsgBoxResult.No Then Exit Sub
                Dim bEnRevision As Boolean = objFunciones.Vinculo("Articulos", "bolRevision", "strReferencia", GridView.GetRowCellValue(fila, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

                ' With no order number set, sWhere stays Nothing, which concatenates as an empty
                ' string, so any order with units out for this EAN can match.
                If sNumPedido <> "" Then
                    sWhere = " AND OrdenesCargaEAN.strNumPedido='" & ValorTextoSql(sNumPedido) & "' "
                End If
                Sql = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & ValorTextoSql(GridView.GetRowCellValue(fila, "strEan")) & "' AND numSalidas>0 " & sWhere
                dtsAgendaPend = objFunciones.LlenarDataTable(Sql)
                ' Only an EAN outstanding on exactly one order row is returned. With several rows
                ' or none, the click changes nothing beyond the focus.
                If dtsAgendaPend.Rows.Count = 1 Then
                    rowAgendaPend = dtsAgendaPend.Rows(0)
                    iLei = 1
                    ' As in the sub-rental line case, this is 1 unless less than one unit remained
                    ' out.
                    If rowAgendaPend("numSalidas") < iLei Then iLei = rowAgendaPend("numSalidas")
                    ' The unit goes back to the row's own store, either to available stock or to
                    ' inspection. These updates set neither the return operator, the date nor the
                    ' store on the order row.
                    If bEnRevision = False Then
                        Sql = "UPDATE Almacen" & rowAgendaPend("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-(" & objFunciones.PuntosXComas(iLei, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(iLei, False) & ") WHERE IdArticulo='" & ValorTextoSql(rowAgendaPend("strReferencia")) & "'"
                        objFunciones.ExecuteSql(Sql)
                        Sql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(iLei, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(iLei, False) & ") WHERE strEan='" & ValorTextoSql(rowAgendaPend("strEan")) & "' AND  strReferencia='" & ValorTextoSql(rowAgendaPend("strReferencia")) & "' AND strNumPedido='" & ValorTextoSql(rowAgendaPend("strNumPedido")) & "' AND numID=" & rowAgendaPend("numID") & " AND numCdAlmacen=" & rowAgendaPend("numCdAlmacen")
                        objFunciones.ExecuteSql(Sql)
                    Else
                        Sql = "UPDATE Almacen" & rowAgendaPend("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-(" & objFunciones.PuntosXComas(iLei, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(iLei, False) & ") WHERE IdArticulo='" & ValorTextoSql(rowAgendaPend("strReferencia")) & "'"
                        objFunciones.ExecuteSql(Sql)
                        Sql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(iLei, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(iLei, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(iLei, False) & ") WHERE strEan='" & ValorTextoSql(rowAgendaPend("strEan")) & "' AND  strReferencia='" & ValorTextoSql(rowAgendaPend("strReferencia")) & "' AND strNumPedido='" & ValorTextoSql(rowAgendaPend("strNumPedido")) & "' AND numID=" & rowAgendaPend("numID") & " AND numCdAlmacen=" & rowAgendaPend("numCdAlmacen")
                        objFunciones.ExecuteSql(Sql)
                    End If
                    FaltanPorleer()
                    strObser = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", rowAgendaPend("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    lstDevoluciones.Items.Add(strObser)
                    lstDevoluciones.Items.Add(iLei & " - " & rowAgendaPend("strEan"))
                    lstDevoluciones.Items.Add(rowAgendaPend("strDescripcion"))
                    lstDevoluciones.Items.Add("")
                    lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                    'Borramos la linea del Grid
                    GridView.DeleteSelectedRows()
                    ' The line is dropped from the grid after the return, as in the sub-rental
                    ' line case.
                    GridView.UpdateCurrentRow()
                End If

            Case "strObserva"
                ' The popup's data is a list holding one event entry with only its place filled
                ' in, looked up from the focused row's event id. Clearing it first stops earlier
                ' clicks from adding entries.
                Eventos.Clear()
                Eventos.Add(New cEventos With {.sLugar = objFunciones.Vinculo("CRM_Eventos", "sLugar", "numID", GridAlquiladoView.GetFocusedRowCellValue("numIdEvento"), Funciones.NumTipoDato.Real, Funciones.NumTipoDato.Texto, "")})
                ' The popup is 698 by 600, scaled for screen DPI. It is placed 680 pixels right of
                ' the grid's top left corner and converted to screen coordinates. The case then
                ' leaves without moving focus to the scan box.
                Dim sizContent As Size = ScaleDPI.ScaleSize(New Size(698, 600))
                Dim ptContent As New Point(680, 0)
                Dim screenRectContent As System.Drawing.Rectangle = GridAlquilado.RectangleToScreen(New Rectangle(ptContent, sizContent))
                htmlContentPopup.DataContext = Me.Eventos
                htmlContentPopup.Show(Me, screenRectContent)
                Exit Sub
        End Select
        ' Reached when a case ends without leaving early, and for any other column, so focus
        ' returns to the scan box.
        txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Doubles single quotes for use in a SQL literal. Convert.ToString turns Nothing and DBNull
    ''' into an empty string. The method is Shared because it uses no form state.
    ''' </summary>
    Private Shared Function ValorTextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

End Class
