' Creates a new event from the form's inputs. cmdCrear_Click checks the dates, customer, event
' type, user, stage, place and name, then calls AltaEvento. AltaEvento gets the customer code from
' the lookup, takes a new id from the "CRM" counter, inserts a CRM_Eventos row, then creates
' expense concepts and an order header. CrearCabeceraPresupuesto builds a quote header in
' PreClientes from the customer row, copies each line of order sNumPedido into ConPreClientes,
' links the order lines back, and recalculates prices and the VAT summary. The form fields
' nCdCliente, nIdEvento and sNumPedido carry state between these methods.
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a quote for the customer in nCdCliente and the event in nIdEvento, then copies into
    ''' it the lines of the order in sNumPedido. nCdCliente must match a Clientes row, because
    ''' Rows(0) throws on an empty table.
    ''' </summary>
    Private Sub CrearCabeceraPresupuesto()
        Dim Sql As String = "SELECT * FROM Clientes  WHERE numCdCliente=" & nCdCliente
        Dim sCampos As String
        Dim sValores As String
        Dim rowCliente As DataRow
        Dim tblCliente As DataTable = objFunciones.LlenarDataTable(Sql)
        rowCliente = tblCliente.Rows(0)

        sCampos = "strNumPresupuesto"
        ' The counter key adds the current year to the name, so a separate counter is read for
        ' each calendar year.
        Dim sNumPresupuesto As String = objFunciones.Contador("PRESUPUESTOSVENTAS" & Year(Now), "A")

        ' ComponerNumeroDoc combines series "A", the year and the counter value into the stored
        ' quote number. That one value is reused for the header, every line, the order-line links
        ' and the final recalculation.
        sNumPresupuesto = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumPresupuesto)
        sValores = "'" & objFunciones.QuitarNulo(sNumPresupuesto) & "'"

        sCampos &= ",strSerie"
        ' A single quote inside a text value is doubled so it stays inside the SQL literal: ab'c
        ' is written as 'ab''c'.
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowCliente.Item("strSeriePre")), "'", "''") & "'"

        sCampos &= ",fecFecha"
        ' The date editor's value is joined into the SQL as text in quotes. Its format comes from
        ' the string conversion of EditValue, not from an explicit format.
        sValores &= ",'" & dtFechaInicio.EditValue & "'"

        sCampos &= ",fecFechaSolicitud"
        sValores &= ",'" & dtFechaInicio.EditValue & "'"

        sCampos &= ",fecFechaEntrega"
        sValores &= ",'" & dtFechaDevol.EditValue & "'"

        sCampos &= ",strObserva"
        sValores &= ",'" & objFunciones.QuitarNulo(Replace(txtNombre.Text, "'", "''")) & "'"

        sCampos &= ",strEstado"
        ' The header is written already in state 'Finalizado'. bolAlquiler is set to 1 further
        ' down.
        sValores &= ",'Finalizado'"

        sCampos &= ",numIdEvento"
        sValores &= "," & nIdEvento

        sCampos &= ",numCdCliente"
        sValores &= "," & nCdCliente

        sCampos &= ",numCdRepresentante"
        sValores &= "," & objFunciones.QuitarNuloN(rowCliente.Item("numCdRepresentante"))

        sCampos &= ",numCdFormaPago"
        sValores &= "," & objFunciones.QuitarNuloN(rowCliente.Item("numCdFormaPago"))

        sCampos &= ",numCdTransportista"
        sValores &= "," & objFunciones.QuitarNuloN(rowCliente.Item("numCdTransportista"))

        sCampos &= ",strRegiIva"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowCliente.Item("strRegiIva")), "'", "''") & "'"

        sCampos &= ",numTipoIva"
        ' Numeric customer values go through PuntosXComas with False and are joined into the SQL
        ' without quotes.
        sValores &= "," & objFunciones.PuntosXComas(rowCliente.Item("numTipoIva"), False)

        sCampos &= ",strNomCliente"
        ' The customer name comes from a separate Vinculo lookup on Clientes by numCdCliente, not
        ' from rowCliente.
        Dim sNombre As String = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(sNombre), "'", "''") & "'"

        sCampos &= ",numTarifa"
        sValores &= "," & objFunciones.QuitarNuloN(rowCliente.Item("numTarifa"))

        sCampos &= ",strNifCif"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowCliente.Item("strNif")), "'", "''") & "'"

        sCampos &= ",numIdDomEnvio"
        sValores &= "," & objFunciones.PuntosXComas(rowCliente.Item("numCdDomiEnvio"), False)

        sCampos &= ",strIdOperario"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        sCampos &= ",strUsuario"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        sCampos &= ",bolAlquiler"
        sValores &= ",1"

        sCampos &= ",Hora"
        ' Hora stores the insertion time as 24-hour hours and minutes, for example 14:05.
        sValores &= ",'" & Format(Now(), "HH:mm") & "'"
        sCampos &= ",strOrdenCarga"
        sValores &= ",'Igualar al Pedido'"

        ' sCampos and sValores grow in parallel. Any new column must be added to both, in the same
        ' position, or the INSERT columns and values will not line up.
        Sql = "INSERT INTO PreClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(Sql)

        ' ***************************************************************  Pasar las lineas del PEdido a Presupuesto
        Sql = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Replace(objFunciones.QuitarNulo(sNumPedido), "'", "''") & "' ORDER BY nIdConPedCliente"
        ' Order lines are read in nIdConPedCliente order, and the quote lines are inserted in that
        ' same order.
        Dim tblConLinea As DataTable = objFunciones.LlenarDataTable(Sql)
        Dim rowConLinea As DataRow
        Dim nIdCon As Long
        ' If the order has no lines, no quote lines are written. The header still exists, and the
        ' recalculation below still runs.
        If tblConLinea.Rows.Count > 0 Then
            rowConLinea = tblConLinea.Rows(0)
            For Each rowConLinea In tblConLinea.Rows
                ' Each line takes one value from the "ContadorLineasDocs" counter. That value is
                ' used both as the line id and as nNumLineaDocumento.
                nIdCon = objFunciones.Contador("ContadorLineasDocs", "A")
                sCampos = "nIdConPreCliente"
                sValores = nIdCon

                sCampos &= ",strNumPresupuesto"
                sValores &= ",'" & sNumPresupuesto & "'"

                sCampos &= ",nNumLineaDocumento"
                sValores &= "," & nIdCon

                sCampos &= ",strReferencia"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strReferencia")), "'", "''") & "'"

                sCampos &= ",strRefFabricante"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strRefFabricante")), "'", "''") & "'"

                sCampos &= ",strDescripcion"
                sValores &= ",'" & objFunciones.CaracterNoValido(rowConLinea.Item("strDescripcion")) & "'"

                sCampos &= ",numCdAlmacen"
                sValores &= "," & objFunciones.QuitarNuloN(rowConLinea.Item("numCdAlmacen"))

                sCampos &= ",numCantidad"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numCantidad"), False)

                sCampos &= ",numServidas"
                ' numServidas is set to the same value as numCantidad, so each quote line is
                ' recorded as fully served.
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numCantidad"), False)

                ' The markup and cost columns are copied only when struCmposDocu.sNombrePrecio is
                ' "numPrecio". Otherwise they are left out of the insert.
                If struCmposDocu.sNombrePrecio = "numPrecio" Then
                    sCampos &= ",nTpcSobreCoste"
                    sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("nTpcSobreCoste"), False)

                    sCampos &= ",nTpcSobreVenta"
                    sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("nTpcSobreVenta"), False)

                    sCampos &= ",numPrecioCoste"
                    sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numPrecioCoste"), False)

                    sCampos &= ",numPrecioNeto"
                    sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numPrecioNeto"), False)
                End If

                sCampos &= ",strColor"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strColor")), "'", "''") & "'"

                sCampos &= ",strMarca"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strMarca")), "'", "''") & "'"

                sCampos &= ",strModelo"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strModelo")), "'", "''") & "'"

                sCampos &= ",numDto"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numDto"), False)

                sCampos &= ",numImporte"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numImporte"), False)

                sCampos &= ",numPrecio"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numPrecio"), False)

                sCampos &= ",numTipoIVA"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numTipoIva"), False)

                sCampos &= ",numTipoRE"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numTipoRE"), False)

                sCampos &= ",numIva"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numIva"), False)

                sCampos &= ",numRe"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numRE"), False)

                sCampos &= ",numTotal"
                ' numTotal starts as the line's numImporte. Totals are recalculated by
                ' RecalcularPrecios after all lines are inserted.
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numImporte"), False)

                sCampos &= ",numDescuento"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numDescuento"), False)

                sCampos &= ",strCtaConta"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strCtaConta")), "'", "''") & "'"

                sCampos &= ",strGrupoRef"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strGrupoRef")), "'", "''") & "'"

                sCampos &= ",strSubGrupoRef"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strSubGrupoRef")), "'", "''") & "'"

                sCampos &= ",bolLote"
                ' bolLote goes through CLng directly, not QuitarNulo, so it must not be null. CLng
                ' on DBNull throws an exception.
                sValores &= "," & CLng(rowConLinea.Item("bolLote"))

                sCampos &= ",strLote"
                sValores &= ",'" & Replace(objFunciones.QuitarNulo(rowConLinea.Item("strLote")), "'", "''") & "'"

                sCampos &= ",nIdLoteCon"
                sValores &= "," & objFunciones.QuitarNuloN(rowConLinea.Item("nIdLoteCon"))

                sCampos &= ",numDiasAlq"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numDiasAlq"), False)

                sCampos &= ",numCoeficiente"
                sValores &= "," & objFunciones.PuntosXComas(rowConLinea.Item("numCoeficiente"), False)

                ' Line dates are added only when they hold a valid date. Null or blank dates are
                ' left out of the column list entirely.
                If IsDate(rowConLinea.Item("fecFechaInicio")) Then
                    sCampos &= ",fecFechaInicio"
                    sValores &= ",'" & rowConLinea.Item("fecFechaInicio") & "'"
                End If

                If IsDate(rowConLinea.Item("fecFechaFin")) Then
                    sCampos &= ",fecFechaFin"
                    sValores &= ",'" & rowConLinea.Item("fecFechaFin") & "'"
                End If

                Sql = "INSERT INTO ConPreClientes (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(Sql)

                ' Writes the new quote line id and quote number back onto the source order line,
                ' so the order line points to its quote line.
                Sql = "UPDATE ConPedClientes SET nIdConPreCliente=" & nIdCon & ", sNumPresupuesto='" & sNumPresupuesto & "' WHERE nIdConPedCliente=" & rowConLinea.Item("nIdConPedCliente")
                objFunciones.ExecuteSql(Sql)
            Next
        End If


        'Calculamos los precios de venta (los iva, total ...
        Sql = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & sNumPresupuesto & "'"
        ' The price recalculation runs over all lines just inserted under this quote number. The
        ' header VAT summary for the same number is computed only after it.
        Call RecalcularPrecios(Sql, "strNumPresupuesto", "nIdConPreCliente", sNumPresupuesto, "ConPreClientes", True, "numPrecio", False)
        'Calculamos las cabeceras (los iva, total ...
        Dim CalResumen As New ctlResumenIva
        CalResumen.CalcularResumenIva("numTotalPresupuesto", "Pre Ven", sNumPresupuesto, "PreClientes", "ConPreClientes", "strNumPresupuesto", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)
    End Sub

    ''' <summary>
    ''' Each check shows a message, opens or focuses the offending editor, and exits, so only the
    ''' first missing value is reported per click. Equal start and return dates pass; only a start
    ''' later than the return is rejected.
    ''' </summary>
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        If Not IsDate(dtFechaInicio.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha del Evento", False, False, False, "", "")
            dtFechaInicio.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtFechaDevol.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Devolución", False, False, False, "", "")
            dtFechaDevol.ShowPopup()
            Exit Sub
        End If

        If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
            dtFechaInicio.ShowPopup()
            Exit Sub
        End If

        If slueNombre.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
            slueEvento.ShowPopup()
            Exit Sub
        End If

        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asignelo a un Usuario", False, False, False, "", "")
            slueUsuario.ShowPopup()
            Exit Sub
        End If

        If slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Etapa", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Exit Sub
        End If

        If txtLugar.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
            txtLugar.Focus()
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If

        ' AltaEvento sets nIdEvento. When it is positive, the inputs are cleared, the CRM view
        ' opens for that event, and the shared state is reset.
        Call AltaEvento()
        If nIdEvento > 0 Then
            slueNombre.Text = ""
            slueEvento.Text = ""
            slueEspacio.Text = ""

            txtNombre.Text = ""
            ' AbrirCRM receives the event id, so it must run before nIdEvento is reset to 0 below.
            Call AbrirCRM(nIdEvento)

            nIdEvento = 0
            txtLugar.Text = ""
            txtNombre.Text = ""
            nCdCliente = 0
            sNumPedido = ""
            ' Each list is reloaded with an empty argument after the form state is cleared.
            Call Salidas("")
            Call Entradas("")
            Call Completados("")
            Call Envios("")
            Call SinOrdenCarga("")
        End If

        If nIdEvento > 0 Then
            NavigationFrameMAIN.SelectedPageIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Inserts the event row, then creates its expense concepts and order header. It leaves
    ''' nCdCliente and nIdEvento set for those later calls.
    ''' </summary>
    Private Sub AltaEvento()
        Dim sLista, sRegistro As String
        Dim Sql As String
        Dim ID As Integer

        ' The customer code is the first column of the row selected in the lookup. With no row
        ' selected it becomes 0, and that 0 is written to the event and used for the address
        ' lookup.
        Dim row As Object = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        If row Is Nothing Then
            nCdCliente = 0
        Else
            nCdCliente = DirectCast(row, DataRowView).Row.ItemArray.GetValue(0)
        End If

        ' The "CRM" counter gives the new event id. It is stored in nIdEvento so callers and later
        ' steps can use it.
        ID = objFunciones.Contador("CRM", "A")

        sLista = "numID"
        sRegistro = ID
        nIdEvento = ID

        sLista &= ",IdEtapa"
        ' The stage value is joined in raw, without QuitarNuloN. cmdCrear_Click only checks that
        ' the editor's text is not empty.
        sRegistro &= "," & slueGrupos.EditValue

        sLista &= ",numIdUsuario"
        sRegistro &= "," & objFunciones.QuitarNuloN(slueUsuario.EditValue)

        sLista &= ",nCdCliente"
        sRegistro &= "," & nCdCliente

        sLista &= ",numIdDomEnvio"
        ' The delivery address code is looked up in Clientes for the selected customer and written
        ' as a number.
        sRegistro &= "," & objFunciones.Vinculo("Clientes", "numCdDomiEnvio", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

        sLista &= ",nCdEvento"
        sRegistro &= "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        sLista &= ",numIdEspacio"
        Dim n = objFunciones.QuitarNuloN(slueEspacio.EditValue)
        sRegistro &= "," & n

        sLista &= ",sLugar"
        sRegistro &= ",'" & Replace(txtLugar.Text, "'", "''") & "'"

        ' Each date column is included only when its editor holds a valid date. cmdCrear_Click
        ' already requires both.
        If IsDate(dtFechaInicio.EditValue) Then
            sLista &= ",fFechaEvento"
            sRegistro &= ",'" & dtFechaInicio.EditValue & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            sLista &= ",fFechaEventoFin"
            sRegistro &= ",'" & dtFechaDevol.EditValue & "'"
        End If

        sLista &= ",strNombreCliente"
        ' Free-text fields in this insert go through CaracterNoValido rather than the
        ' quote-doubling Replace used for txtLugar.
        sRegistro &= ",'" & objFunciones.CaracterNoValido(txtNombre.Text) & "'"

        sLista &= ",bTodoDiaCalendario"
        sRegistro &= ",1"

        sLista &= ",strRetiradoPor"
        sRegistro &= ",'" & objFunciones.CaracterNoValido(txtRetiradoPor.Text) & "'"

        sLista &= ",strDniRetira"
        sRegistro &= ",'" & objFunciones.CaracterNoValido(txtDniRetira.Text) & "'"

        sLista &= ",strTelRetira"
        sRegistro &= ",'" & objFunciones.CaracterNoValido(txtTelRetira.Text) & "'"

        Sql = "INSERT INTO CRM_Eventos (" & sLista & ") VALUES (" & sRegistro & ")"
        objFunciones.ExecuteSql(Sql)

        ' Runs after the CRM_Eventos insert. By then nIdEvento and nCdCliente already hold this
        ' event's values.
        Call CrearConceptosGastos()

        ' The order header is created with txtNombre.Text and two False flags.
        Call CrearCabeceraPedido(txtNombre.Text, False, False)


    End Sub

    ''' <summary>
    ''' After the new-customer dialog closes, the customer lookup is reloaded with True and opened
    ''' so the new customer can be picked.
    ''' </summary>
    Private Sub cmdCliPro_Click(sender As Object, e As EventArgs) Handles cmdCliPro.Click
        Dim frmDar As New frmDarAltaCliente
        frmDar.ShowDialog()

        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", True)
        slueNombre.ShowPopup()
    End Sub

    Private Sub cmdActuCli_Click(sender As Object, e As EventArgs) Handles cmdActuCli.Click
        ' Reloads the customer lookup with False and does not open it.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)

    End Sub


    ''' <summary>
    ''' Every text change in the start date copies it into the return date, overwriting any earlier
    ''' return date. The return date therefore has to be set after the start date.
    ''' </summary>
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged

        dtFechaDevol.EditValue = dtFechaInicio.EditValue
    End Sub
End Class
