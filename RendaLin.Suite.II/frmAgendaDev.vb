' Lists pending returns from AgendaPendienteDev in a DevExpress grid and lets the user settle the
' focused row in one of three ways. CargarAgenda builds the grid from a column layout array and
' runs again whenever the cancelled-rows checkbox changes. FocusedRowChanged hides the action
' buttons for cancelled rows or rows without an Id. Returning and deleting both remove the agenda
' row and adjust the EAN and per-warehouse counters. Invoicing marks the row cancelled, writes an
' invoice header and one detail line, then opens the sales invoice form, with the invoice number
' carried between steps in the sNFactura field.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Public Class frmAgendaDev
    ''' <summary>
    ''' Passed to CrearColumnasGrid and set True after every load, so saved column positions are
    ''' applied only while it is False: on the first load, or after chkAgrupar ungroups and resets
    ''' it.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' Invoice number built by CrearCabeceraFactura, read by InsertarLineaDetalle and
    ''' nbFacturar_ElementClick, and cleared once the invoice form opens; empty means no header was
    ''' written.
    ''' </summary>
    Dim sNFactura As String
    ''' <summary>
    ''' The search control is bound to the grid and the row colouring events are attached before the
    ''' first CargarAgenda fills the grid.
    ''' </summary>
    Private Sub frmFusionMov_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(Me.grdAgendaDev, Me.grdAgendaDevView, Me.Name, Me.ctlBuscar, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAgendaDevView, False)

        CargarAgenda()
    End Sub
    ''' <summary>
    ''' Rebuilds columns and data on each call; the cancelled checkbox selects rows with bAnulado=1
    ''' (invoiced rows end up there) or bAnulado=0.
    ''' </summary>
    Sub CargarAgenda()

        Dim dg As New DiseñoGrid
        Dim strSQL As String
        If Me.chkEliminados.Checked Then
            strSQL = "SELECT * FROM AgendaPendienteDev WHERE bAnulado=1"
        Else
            strSQL = "SELECT * FROM AgendaPendienteDev WHERE bAnulado=0"
        End If

        ' Each of the 14 rows (indexes 0 to 13) holds caption, field name, width as text and a
        ' type name, so the array bounds must grow with any added column.
        ReDim dg.sDatosGridView(13, 3)
        dg.sDatosGridView(0, 0) = "Id" : dg.sDatosGridView(0, 1) = "Id" : dg.sDatosGridView(0, 2) = "8" : dg.sDatosGridView(0, 3) = "Entero"
        dg.sDatosGridView(1, 0) = "F. Devolución " : dg.sDatosGridView(1, 1) = "fecPrevistaDevo" : dg.sDatosGridView(1, 2) = "110" : dg.sDatosGridView(1, 3) = "Fecha"
        dg.sDatosGridView(2, 0) = "Albarán Nº" : dg.sDatosGridView(2, 1) = "strNumAlbaran" : dg.sDatosGridView(2, 2) = "100" : dg.sDatosGridView(2, 3) = "Texto"
        dg.sDatosGridView(3, 0) = "Código" : dg.sDatosGridView(3, 1) = "numCdCliente" : dg.sDatosGridView(3, 2) = "100" : dg.sDatosGridView(3, 3) = "Entero"
        dg.sDatosGridView(4, 0) = "Cliente" : dg.sDatosGridView(4, 1) = "strNombre" : dg.sDatosGridView(4, 2) = "200" : dg.sDatosGridView(4, 3) = "Memo"
        dg.sDatosGridView(5, 0) = "Referencia" : dg.sDatosGridView(5, 1) = "strReferencia" : dg.sDatosGridView(5, 2) = "100" : dg.sDatosGridView(5, 3) = "Texto"
        dg.sDatosGridView(6, 0) = "Descripción" : dg.sDatosGridView(6, 1) = "strDescripcion" : dg.sDatosGridView(6, 2) = "250" : dg.sDatosGridView(6, 3) = "Memo"
        dg.sDatosGridView(7, 0) = "EAN" : dg.sDatosGridView(7, 1) = "strEan" : dg.sDatosGridView(7, 2) = "100" : dg.sDatosGridView(7, 3) = "Texto"
        dg.sDatosGridView(8, 0) = "Cantidad" : dg.sDatosGridView(8, 1) = "numCantidad" : dg.sDatosGridView(8, 2) = "90" : dg.sDatosGridView(8, 3) = "Entero"
        dg.sDatosGridView(9, 0) = "Almacen" : dg.sDatosGridView(9, 1) = "numCdAlmacen" : dg.sDatosGridView(9, 2) = "90" : dg.sDatosGridView(9, 3) = "Entero"
        dg.sDatosGridView(10, 0) = "Id Evento" : dg.sDatosGridView(10, 1) = "IdEvento" : dg.sDatosGridView(10, 2) = "100" : dg.sDatosGridView(10, 3) = "Entero"
        dg.sDatosGridView(11, 0) = "Evento" : dg.sDatosGridView(11, 1) = "strNombreEvento" : dg.sDatosGridView(11, 2) = "300" : dg.sDatosGridView(11, 3) = "Texto"
        dg.sDatosGridView(12, 0) = "Lugar" : dg.sDatosGridView(12, 1) = "strLugar" : dg.sDatosGridView(12, 2) = "300" : dg.sDatosGridView(12, 3) = "Texto"
        dg.sDatosGridView(13, 0) = "Espacio" : dg.sDatosGridView(13, 1) = "strNombreEspacio" : dg.sDatosGridView(13, 2) = "300" : dg.sDatosGridView(13, 3) = "Texto"

        Me.grdAgendaDev.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdAgendaDev, Me.grdAgendaDevView, "Referencias", dg.sDatosGridView, "Agenda de Devoluciones Pendientes", "AgendaPendienteDev", strSQL, False, bPrimeraVez, False, False, False, Nothing)

        ' Id, IdEvento and numCdCliente stay loaded but hidden, because every action reads them
        ' from the focused row.
        Me.grdAgendaDevView.Columns("Id").Visible = False
        Me.grdAgendaDevView.Columns("IdEvento").Visible = False
        Me.grdAgendaDevView.Columns("numCdCliente").Visible = False

        ' The grid starts grouped by description with all groups expanded; chkAgrupar can later
        ' remove or restore this grouping.
        objFunciones.CrearGrupoGRID(Me.grdAgendaDev, Me.grdAgendaDevView, "strDescripcion", False, 1)
        Me.grdAgendaDevView.ExpandAllGroups()

        ' Gives the numCdAlmacen column a lookup that shows warehouse names from Almacenes instead
        ' of bare codes.
        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.grdAgendaDevView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        ' Later reloads keep the layout the user already has instead of reapplying the saved one.
        If bPrimeraVez = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(Me.grdAgendaDev, Me.grdAgendaDevView)
        End If
        bPrimeraVez = True

    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil; Nothing converts to an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function
    ''' <summary>
    ''' Makes the focused item available again: it removes the agenda entry, and for a matching EAN
    ''' row it lowers the pending counters and raises the available count by one.
    ''' </summary>
    Private Sub DevolverAlAlmacen()

        If grdAgendaDevView.RowCount = 0 Then
            Exit Sub
        End If

        Dim strsql As String
        Dim dtAlm As DataTable
        Dim result As MsgBoxResult

        result = objMsgBoxVoz.Show("¿Desea Hacer Disponible este Articulo?", False, True, False, "", "")
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The agenda row is deleted before the EAN lookup, so it disappears even when no matching
        ' Articulos_Ean row exists and the counters then stay unchanged.
        strsql = "DELETE FROM AgendaPendienteDev WHERE Id=" & grdAgendaDevView.GetFocusedRowCellValue("Id")
        objFunciones.ExecuteSql(strsql)

        ' The match uses the focused row's reference, EAN and warehouse; QuitarNulo turns an empty
        ' EAN cell into text before quoting.
        strsql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan"))) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
        dtAlm = objFunciones.LlenarDataTable(strsql)


        If dtAlm.Rows.Count > 0 Then

            ' The per-EAN pending counter is touched only when EAN use is switched on in the
            ' general configuration.
            If objConfiguracion.struConfiGeneral.UtilEan Then
                objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend-1 WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan"))) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen"))
            End If

            ' The table name comes from the warehouse code, so code 3 updates Almacen3; the
            ' counters move by one unit whatever numCantidad holds.
            objFunciones.ExecuteSql("UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET nDisponibleEans = nDisponibleEans +1, nAgendaPend=nAgendaPend-1 WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'")

        End If

        ' The grid row goes only after every focused-row value has been read, because deleting it
        ' moves the focus.
        grdAgendaDevView.DeleteSelectedRows()
        grdAgendaDevView.UpdateCurrentRow()

    End Sub


    ''' <summary>
    ''' Removes the item from stock entirely instead of returning it: same confirmation and lookup
    ''' as DevolverAlAlmacen, but it deletes the EAN and lowers numStock.
    ''' </summary>
    Private Sub nbEliminar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim strsql As String
        If grdAgendaDevView.RowCount = 0 Then
            Exit Sub
        End If
        Dim dtAlm As DataTable
        Dim result As MsgBoxResult

        result = objMsgBoxVoz.Show("¿Desea Eliminar el Articulo?", False, True, False, "", "")
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        strsql = "DELETE FROM AgendaPendienteDev WHERE Id=" & grdAgendaDevView.GetFocusedRowCellValue("Id")
        objFunciones.ExecuteSql(strsql)

        strsql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan"))) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
        dtAlm = objFunciones.LlenarDataTable(strsql)


        If dtAlm.Rows.Count > 0 Then

            If objConfiguracion.struConfiGeneral.UtilEan Then
                ' This delete matches only EAN and warehouse, not the reference used by the lookup
                ' above.
                strsql = "DELETE FROM Articulos_Ean WHERE strEan='" & TextoSql(objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan"))) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
                objFunciones.ExecuteSql(strsql)
            End If

            ' The decrement must run before the next statement, which recomputes availability from
            ' the already lowered values.
            objFunciones.ExecuteSql("UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET numStock = numStock-1, nAgendaPend=nAgendaPend-1 WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'")
            ' Availability is rebuilt from the counters, for example stock 10, rented 3, repairs
            ' 1, pending 2, in review 0 gives 4.
            strsql = "UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'"
            objFunciones.ExecuteSql(strsql)
        End If

        grdAgendaDevView.DeleteSelectedRows()

        grdAgendaDevView.UpdateCurrentRow()
    End Sub

    Private Sub nbDevolverAlma_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDevolverAlma.ElementClick
        DevolverAlAlmacen()
    End Sub

    Private Sub chkEliminados_CheckedChanged(sender As Object, e As EventArgs) Handles chkEliminados.CheckedChanged
        CargarAgenda()
    End Sub

    ''' <summary>
    ''' All three buttons stay hidden while cancelled rows are shown, and also when the focused Id
    ''' comes back as 0.
    ''' </summary>
    Private Sub grdAgendaDevView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdAgendaDevView.FocusedRowChanged
        If Me.chkEliminados.Checked Then
            Me.nbFacturar.Visible = False
            Me.nbEliminar.Visible = False
            Me.nbDevolverAlma.Visible = False
        Else
            If objFunciones.QuitarNuloN(grdAgendaDevView.GetFocusedRowCellValue("Id")) = 0 Then
                Me.nbFacturar.Visible = False
                Me.nbEliminar.Visible = False
                Me.nbDevolverAlma.Visible = False
            Else
                Me.nbFacturar.Visible = True
                Me.nbEliminar.Visible = True
                Me.nbDevolverAlma.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking regroups by description and expands all groups; unchecking ungroups the column.
    ''' </summary>
    Private Sub chkAgrupar_CheckedChanged(sender As Object, e As EventArgs) Handles chkAgrupar.CheckedChanged
        If Me.chkAgrupar.Checked Then
            objFunciones.CrearGrupoGRID(Me.grdAgendaDev, Me.grdAgendaDevView, "strDescripcion", True, 1)
            Me.grdAgendaDevView.ExpandAllGroups()
        Else
            ' Resetting the flag makes the next CargarAgenda apply the saved column positions
            ' again.
            bPrimeraVez = False
            Me.grdAgendaDevView.Columns("strDescripcion").UnGroup()
        End If
    End Sub

    ''' <summary>
    ''' Invoices the focused item to its customer; every exit after the wait form opens must close
    ''' it again.
    ''' </summary>
    Private Sub nbFacturar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFacturar.ElementClick
        If grdAgendaDevView.RowCount = 0 Then
            Exit Sub
        End If

        ' A customer code of 0 stops the process before any confirmation or database change.
        If grdAgendaDevView.GetFocusedRowCellValue("numCdCliente") = 0 Then
            objMsgBoxVoz.Show("No se ha Encontrado el Cliente", False, False, False, "", "")
            Exit Sub
        End If

        Dim strSQL As String
        Dim result As MsgBoxResult
        result = objMsgBoxVoz.Show("¿Desea Emitir una Factura de este Articulo?", False, True, False, "", "")
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()

        ' Fills sNFactura only if the customer row exists; when it stays empty, nothing has been
        ' written and the agenda row is left as it was.
        CrearCabeceraFactura()
        If sNFactura = "" Then
            CerrarFrmEspere()
            objMsgBoxVoz.Show("No se ha Encontrado el Cliente", False, False, False, "", "")
            Exit Sub
        End If

        ' The row is marked cancelled, not deleted, so it stays visible when the cancelled
        ' checkbox is ticked.
        strSQL = "UPDATE AgendaPendienteDev SET bAnulado=1 WHERE Id=" & grdAgendaDevView.GetFocusedRowCellValue("Id")
        objFunciones.ExecuteSql(strSQL)

        ' Unlike the other two actions, this decrement runs whether or not EAN use is enabled.
        strSQL = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend-1 WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan"))) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
        objFunciones.ExecuteSql(strSQL)

        ' With an EAN, the EAN record is deleted unless the article has bolConfirCantLaser set.
        If objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan")) <> "" Then
            Dim bConfirLectur As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", grdAgendaDevView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.fgTexto, NumTipoDato.fgBooleano, "")
            If bConfirLectur = False Then
                strSQL = "DELETE FROM Articulos_Ean WHERE strEan='" & TextoSql(objFunciones.QuitarNulo(grdAgendaDevView.GetFocusedRowCellValue("strEan"))) & "'"
                objFunciones.ExecuteSql(strSQL)
            End If
        End If

        ' Stock and pending drop by the full quantity, so a quantity of 3 lowers both by 3; the
        ' parentheses keep a negative quantity from turning into the SQL comment marker "--".
        strSQL = "UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET numStock=numStock-(" & grdAgendaDevView.GetFocusedRowCellValue("numCantidad") & "), nAgendaPend=nAgendaPend-(" & grdAgendaDevView.GetFocusedRowCellValue("numCantidad") & ") WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'"
        objFunciones.ExecuteSql(strSQL)

        grdAgendaDevView.DeleteSelectedRows()

        grdAgendaDevView.UpdateCurrentRow()

        ' The new invoice number is handed over through the shared clsFunciones.sItemBuscarKeyDown
        ' before frmFacturasClientes opens, and the field is cleared afterwards.
        clsFunciones.sItemBuscarKeyDown = sNFactura
        AbrirFacturaVenta(My.Forms.frmFacturasClientes, True)

        sNFactura = ""

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Builds the FacClientes header from the focused row's customer; if the customer is missing,
    ''' it returns with sNFactura untouched.
    ''' </summary>
    Private Sub CrearCabeceraFactura()
        Dim strCampos As String
        Dim strValores As String
        Dim strSQL As String

        strSQL = "SELECT * FROM Clientes WHERE numCdCliente=" & grdAgendaDevView.GetFocusedRowCellValue("numCdCliente")
        Dim dtClientes As DataTable = objFunciones.LlenarDataTable(strSQL)

        If dtClientes.Rows.Count > 0 Then

            Dim drCliente As DataRow = dtClientes.Rows(0)

            Dim sAño As String = Year(Now)
            ' A blank customer series falls back to A; the counter key joins FACTURAVENTAS with
            ' the current year, and ComponerNumeroDoc combines series, year and counter value into
            ' the document number.
            Dim strSerie As String = drCliente("strSerieFac")
            If strSerie = "" Then strSerie = "A"
            sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now), strSerie)
            sNFactura = objFunciones.ComponerNumeroDoc(strSerie, Year(Now), sNFactura)

            strCampos = "strNumFactura"
            strValores = "'" & TextoSql(objFunciones.QuitarNulo(sNFactura)) & "'"

            strCampos = strCampos & ",fecFecha"
            ' The invoice, request and delivery dates are all today, written as dd/MM/yyyy text
            ' literals.
            strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

            strCampos = strCampos & ",fecFechaSolicitud"
            strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

            strCampos = strCampos & ",fecFechaEntrega"
            strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

            strCampos = strCampos & ",strSerie"
            strValores = strValores & ",'" & TextoSql(strSerie) & "'"

            strCampos = strCampos & ",numCdCliente"
            strValores = strValores & "," & grdAgendaDevView.GetFocusedRowCellValue("numCdCliente")

            strCampos = strCampos & ",numCdFormaPago"
            strValores = strValores & "," & objFunciones.QuitarNuloN(drCliente("numCdFormaPago"))

            strCampos = strCampos & ",numCdTransportista"
            strValores = strValores & "," & objFunciones.QuitarNuloN(drCliente("numCdTransportista"))

            strCampos = strCampos & ",strRegiIva"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(drCliente("strRegiIva"))) & "'"

            strCampos = strCampos & ",numTipoIva"
            ' Numeric values from the customer go through PuntosXComas and are inserted unquoted.
            strValores = strValores & "," & objFunciones.PuntosXComas(CSng(drCliente("numTipoIva")), False)

            strCampos = strCampos & ",numIdDomEnvio"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(drCliente("numCdDomiEnvio"))) & "'"

            strCampos = strCampos & ",numCdCtaBancaria"
            strValores = strValores & "," & objFunciones.QuitarNuloN(drCliente("numCdCtaBancaria"))

            strCampos = strCampos & ",strNomCliente"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(drCliente("strNombre"))) & "'"

            strCampos = strCampos & ",numTarifa"
            strValores = strValores & "," & objFunciones.PuntosXComas(CSng(drCliente("numTarifa")), False)

            strCampos = strCampos & ",Hora"
            strValores = strValores & ",'" & Format(Now, "HH:mm") & "'"

            strCampos = strCampos & ",strNifCif"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(drCliente("strNif"))) & "'"

            strCampos = strCampos & ",strIdOperario"
            ' Both the operator and the user fields receive the current user.
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

            strCampos = strCampos & ",strUsuario"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

            strSQL = "INSERT INTO FacClientes (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSQL)

            ' The detail line is written only after the header insert, and it reuses the sNFactura
            ' value set above.
            InsertarLineaDetalle()

        End If
    End Sub
    ''' <summary>
    ''' Adds one invoice line for the focused row's article, then has RecalcularPrecios recompute
    ''' prices for all lines of the invoice.
    ''' </summary>
    Private Sub InsertarLineaDetalle()
        Dim strCampos As String
        Dim strValores As String
        Dim sAño As String = Year(Now)
        Dim strSQL As String

        strSQL = "SELECT * FROM Articulos WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'"
        Dim dtArticulo As DataTable = objFunciones.LlenarDataTable(strSQL)

        If dtArticulo.Rows.Count > 0 Then

            Dim drArticulo As DataRow = dtArticulo.Rows(0)

            ' One counter value serves as both the line id and the line number within the
            ' document.
            Dim numIdLinea As Long = objFunciones.Contador("ContadorLineasDocs", "A")

            strCampos = "nIdConFacCliente"
            strValores = numIdLinea

            strCampos = strCampos & ",strNumFactura"
            strValores = strValores & ",'" & TextoSql(sNFactura) & "'"

            strCampos = strCampos & ",nNumLineaDocumento"
            strValores = strValores & "," & numIdLinea

            strCampos = strCampos & ",strReferencia"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(drArticulo("strReferencia"))) & "'"

            strCampos = strCampos & ",strDescripcion"
            ' The description is passed through CaracterNoValido rather than TextoSql before
            ' quoting.
            strValores = strValores & ",'" & objFunciones.CaracterNoValido((drArticulo("strDescripcion"))) & "'"

            strCampos = strCampos & ",numCdAlmacen"
            strValores = strValores & "," & objFunciones.QuitarNuloN(drArticulo("numCdAlmacen"))

            strCampos = strCampos & ",numCantidad"
            ' The quantity comes from the agenda row, not from the article record.
            strValores = strValores & "," & objFunciones.PuntosXComas(CSng(grdAgendaDevView.GetFocusedRowCellValue("numCantidad")), False)

            strCampos = strCampos & ",numImporte"
            ' Amount, price and total are all set to the unit price numTarifa1 without multiplying
            ' by the quantity; the recalculation below works from these columns.
            strValores = strValores & "," & objFunciones.PuntosXComas(CSng(drArticulo("numTarifa1")), False)

            strCampos = strCampos & ",numPrecio"
            strValores = strValores & "," & objFunciones.PuntosXComas(CSng(drArticulo("numTarifa1")), False)

            ' The article gives the VAT type code, and TiposIva then gives both the VAT and
            ' equivalence surcharge percentages for that code.
            Dim numTipoIva As Integer = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", objFunciones.QuitarNulo(drArticulo("strReferencia")), NumTipoDato.fgTexto, NumTipoDato.fgEntero, "")
            Dim numPorIva As Single = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numTipoIva, NumTipoDato.fgEntero, NumTipoDato.fgEntero, "")
            Dim numPorRe As Single = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", numTipoIva, NumTipoDato.fgEntero, NumTipoDato.fgEntero, "")

            strCampos = strCampos & ",numTipoIVA"
            strValores = strValores & "," & objFunciones.PuntosXComas(numPorIva, False)

            strCampos = strCampos & ",numTipoRE"
            strValores = strValores & "," & objFunciones.PuntosXComas(numPorRe, False)

            strCampos = strCampos & ",numTotal"
            strValores = strValores & "," & objFunciones.PuntosXComas(CSng(drArticulo("numTarifa1")), False)

            strSQL = "INSERT INTO ConFacClientes (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSQL)

            ' Selects every line of the new invoice so RecalcularPrecios can update ConFacClientes
            ' using numPrecio as its price field.
            strSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes WHERE strNumFactura='" & TextoSql(sNFactura) & "'"
            RecalcularPrecios(strSQL, "strNumFactura", "", sNFactura, "ConFacClientes", False, "numPrecio", False)

        End If
    End Sub
End Class
