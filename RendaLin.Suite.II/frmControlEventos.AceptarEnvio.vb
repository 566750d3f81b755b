' Handles the accept action of the rented-material sending control and writes customer order lines
' for the material sent. The accept handler first checks that a grid row is selected. On the
' new-event page it validates the event fields and calls EnviarMaterialNUEVO; on the other page it
' takes the chosen order number and calls EnviarMaterialEXISTENTE. Afterwards it calls AbrirCRM
' with nIdEvento, clears the shared sNumPedido, nIdEvento and nCdCliente values, and calls
' Entradas, Completados and Envios with an empty string. InsertarLineaDetalle either adds a new
' ConPedClientes line, priced from the customer's tariff, VAT regime and rental-day coefficient,
' or adds the quantity to the existing line for the same order and reference.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports Funciones

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the control raises ClickAceptar. Each failed check shows a spoken message box,
    ''' moves focus or opens the matching lookup, and exits without sending anything. The reset at
    ''' the end therefore only runs after a confirmed send.
    ''' </summary>
    Private Sub CtlEnviarMaterialAlquilado1_ClickAceptar() Handles CtlEnviarMaterialAlquilado1.ClickAceptar
        Dim bPrimeraFila As Boolean
        Dim Response As MsgBoxResult

        ' Scans rows 0 through RowCount for the first row whose bolSelected cell is True; one
        ' selected row is enough to continue.
        For i As Integer = 0 To CtlEnviarMaterialAlquilado1.GridAlquiladoView.RowCount
            If CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(i, "bolSelected") = True Then
                bPrimeraFila = True
                Exit For
            End If
        Next
        If Not bPrimeraFila Then
            objMsgBoxVoz.Show("Debe de Seleccionar el Material")
            Exit Sub
        End If
        ' Page index 1 of the control's navigation frame is the new-event form; any other page
        ' means material is added to an event already chosen.
        If CtlEnviarMaterialAlquilado1.NavigationFrame1.SelectedPageIndex = 1 Then
            If Not (IsDate(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue)) Then
                objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento")
                CtlEnviarMaterialAlquilado1.ccDeFecha.Focus()
                Exit Sub
            End If
            If CtlEnviarMaterialAlquilado1.slueCliente.Text = "" Then
                objMsgBoxVoz.Show("Seleccione un Cliente")
                CtlEnviarMaterialAlquilado1.slueCliente.ShowPopup()
                Exit Sub
            End If
            If Not (IsDate(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue)) Then
                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento")
                CtlEnviarMaterialAlquilado1.ccAFecha.Focus()
                Exit Sub
            End If
            Dim dDeFecha, dAFecha As Date
            ' Formatting to a day-month-year string and assigning it back to a Date drops the time
            ' part, so the comparison below is by calendar day. A start and end on the same day
            ' with different times still pass.
            dDeFecha = Format(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, "dd/MM/yyyy")
            dAFecha = Format(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, "dd/MM/yyyy")
            If dDeFecha > dAFecha Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor")
                CtlEnviarMaterialAlquilado1.ccDeFecha.Focus()
                Exit Sub
            End If
            If CtlEnviarMaterialAlquilado1.slueGrupos.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Ettapa")
                CtlEnviarMaterialAlquilado1.slueGrupos.ShowPopup()
                Exit Sub
            End If
            If CtlEnviarMaterialAlquilado1.slueEvento.Text = "" Then
                objMsgBoxVoz.Show("Introduzca el Tipo de Evento")
                CtlEnviarMaterialAlquilado1.slueEvento.ShowPopup()
                Exit Sub
            End If
            If CtlEnviarMaterialAlquilado1.slueUsuario.Text = "" Then
                objMsgBoxVoz.Show("Asignelo a un Usuario")
                CtlEnviarMaterialAlquilado1.slueUsuario.ShowPopup()
                Exit Sub
            End If
            If CtlEnviarMaterialAlquilado1.txtEspacio.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Lugar")
                CtlEnviarMaterialAlquilado1.txtEspacio.Focus()
                Exit Sub
            End If
            If CtlEnviarMaterialAlquilado1.txtNombre.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Nombre")
                CtlEnviarMaterialAlquilado1.txtNombre.Focus()
                Exit Sub
            End If
            ' The Yes/No confirmation only appears once every field check has passed; answering No
            ' exits before anything is sent.
            Response = objMsgBoxVoz.Show("¿Desea Continuar?", , MsgBoxStyle.YesNo)
            If Response = vbNo Then Exit Sub
            EnviarMaterialNUEVO()
        Else
            ' The order number is copied from the control into the shared sNumPedido before
            ' EnviarMaterialEXISTENTE runs; an empty value means no event was picked.
            sNumPedido = CtlEnviarMaterialAlquilado1.sNumPedido
            If sNumPedido = "" Then
                objMsgBoxVoz.Show("Seleccione un Evento")
                Exit Sub
            End If
            Response = objMsgBoxVoz.Show("¿Desea Continuar?", , MsgBoxStyle.YesNo)
            If Response = vbNo Then Exit Sub
            EnviarMaterialEXISTENTE()
        End If

        ' The accept button is hidden and two status labels are shown, and DoEvents lets the form
        ' repaint them before AbrirCRM runs.
        CtlEnviarMaterialAlquilado1.cmdAceptaEvento.Visible = False
        CtlEnviarMaterialAlquilado1.lblALB.Visible = True
        CtlEnviarMaterialAlquilado1.lblCAL.Visible = True
        Application.DoEvents()


        Call AbrirCRM(nIdEvento)

        CtlEnviarMaterialAlquilado1.lblCAL.Visible = True

        ' Once AbrirCRM returns, the status labels are hidden again. The main frame moves to page
        ' 1 and the control goes back to its first page, ready for the next send.
        CtlEnviarMaterialAlquilado1.lblEVE.Visible = False
        CtlEnviarMaterialAlquilado1.lblPED.Visible = False
        CtlEnviarMaterialAlquilado1.lblDEV.Visible = False
        CtlEnviarMaterialAlquilado1.lblOC.Visible = False
        CtlEnviarMaterialAlquilado1.lblALB.Visible = False
        CtlEnviarMaterialAlquilado1.lblCAL.Visible = False
        NavigationFrameMAIN.SelectedPageIndex = 1
        CtlEnviarMaterialAlquilado1.NavigationFrame1.SelectedPageIndex = 0
        ' Clearing the shared order, event and client values means the next accept starts with no
        ' event selected.
        sNumPedido = ""
        nIdEvento = 0
        nCdCliente = 0
        CtlEnviarMaterialAlquilado1.sNumPedido = ""
        CtlEnviarMaterialAlquilado1.lblEventoSelec.Text = ""
        Entradas("")
        Completados("")
        Envios("")
    End Sub


    ''' <summary>
    ''' Adds a quantity of one reference to an order. nCantidadLeida counts as both ordered and read
    ''' quantity, and also as served when sNumAlba is not empty. bSinPrecio forces a zero price, and
    ''' nAlma is the warehouse written to and matched on the line.
    ''' </summary>
    Private Sub InsertarLineaDetalle(ByVal sNumPedido As String, ByVal sReferencia As String, ByVal sDescripcion As String, ByVal nCantidadLeida As Integer, ByVal bSinPrecio As Boolean, ByVal sNumAlba As String, ByVal nAlma As Integer)

        Dim sSql As String, nTarifa As Single, nTipoIva As Single, nTipoRecargo As Single
        Dim sCampos As String, sValores As String
        ' Order number and reference are quote-doubled once here because several SQL statements
        ' below concatenate them; the Vinculo lookups still receive the unescaped values.
        Dim sPedidoSql As String = Replace(sNumPedido, "'", "''")
        Dim sReferenciaSql As String = Replace(sReferencia, "'", "''")


        sSql = "SELECT strReferencia, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido='" & sPedidoSql & "' AND strReferencia='" & sReferenciaSql & "'"
        Dim oData As DataTable, oFila As DataRow
        oData = objFunciones.LlenarDataTable(sSql)
        ' No line exists yet for this order and reference, so a new line is built as parallel
        ' column and value lists that must stay in the same order for the INSERT.
        If oData.Rows.Count = 0 Then

            ' nIdLineaCon is not declared here. It takes the next counter value, serves as both
            ' the line id and its line number, and is reused by the served-quantity update after
            ' the insert.
            nIdLineaCon = objFunciones.Contador("ContadorLineasDocs", "A")
            sCampos = "nIdConPedCliente"
            sValores = nIdLineaCon

            sCampos = sCampos & ",strNumPedido"
            sValores = sValores & ",'" & sPedidoSql & "'"
            sCampos = sCampos & ",nNumLineaDocumento"
            sValores = sValores & "," & nIdLineaCon
            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(sReferenciaSql) & "'"
            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"
            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & nAlma
            sCampos = sCampos & ",numCantidad"
            sValores = sValores & "," & objFunciones.PuntosXComas(nCantidadLeida)
            sCampos = sCampos & ",numLeidas"
            sValores = sValores & "," & objFunciones.PuntosXComas(nCantidadLeida)
            ' numPrecio joins the column list before its value is worked out, and the matching
            ' value is appended only after the tariff lookup. No other value may be added to
            ' sValores in between.
            sCampos = sCampos & ",numPrecio"

            Dim nIdCliente As Long, nTarifaCliente As Integer
            ' The customer is read from the order header, and the tariff number from that
            ' customer.
            nIdCliente = objFunciones.Vinculo("PedClientes", "numCdCliente", "strNumPedido", sNumPedido, NumTipoDato.TextoTipoDato)
            nTarifaCliente = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", nIdCliente)

            sSql = "SELECT * FROM Articulos WHERE strReferencia='" & sReferenciaSql & "'"
            Dim oDataArt As DataTable, oFilaArt As DataRow
            oDataArt = objFunciones.LlenarDataTable(sSql)
            If oDataArt.Rows.Count > 0 Then
                oFilaArt = oDataArt.Rows(0)
                ' Tariff 0 uses the retail price numPVP, and tariffs 1 to 4 use numTarifa1 to
                ' numTarifa4. Any other tariff, or a reference missing from Articulos, leaves the
                ' price at 0. For example, a customer on tariff 2 gets the article's numTarifa2.
                Select Case nTarifaCliente
                    Case 0
                        nTarifa = objFunciones.QuitarNuloN(oFilaArt.Item("numPVP"))
                    Case 1
                        nTarifa = objFunciones.QuitarNuloN(oFilaArt.Item("numTarifa1"))
                    Case 2
                        nTarifa = objFunciones.QuitarNuloN(oFilaArt.Item("numTarifa2"))
                    Case 3
                        nTarifa = objFunciones.QuitarNuloN(oFilaArt.Item("numTarifa3"))
                    Case 4
                        nTarifa = objFunciones.QuitarNuloN(oFilaArt.Item("numTarifa4"))
                End Select

            End If
            ' A line sent without price keeps all its other data but stores a zero price.
            If bSinPrecio Then nTarifa = 0
            sValores = sValores & "," & objFunciones.PuntosXComas(nTarifa)

            Dim sRegiIva As String, nTpIva As Integer, bIvaIncID As Boolean

            sRegiIva = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nIdCliente)
            bIvaIncID = objFunciones.Vinculo("Clientes", "bolMonoIva", "numCdCliente", nIdCliente, , NumTipoDato.LogicoTipoDato)

            ' For a General or Recargo regime the VAT code comes from the article, unless the
            ' customer's bolMonoIva flag is set, in which case the customer's own code is used.
            ' The percentage is then read from TiposIva, and only Recargo also reads the surcharge
            ' percentage. Exento, and any regime not listed, store 0 for both.
            Select Case sRegiIva
                Case "General"
                    If Not bIvaIncID Then
                        nTpIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.TextoTipoDato)
                    Else
                        nTpIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nIdCliente)
                    End If
                    nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTpIva)

                Case "Recargo"
                    If Not bIvaIncID Then
                        nTpIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.TextoTipoDato)
                    Else
                        nTpIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nIdCliente, NumTipoDato.TextoTipoDato)
                    End If
                    nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTpIva)
                    nTipoRecargo = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTpIva)

                Case "Exento"
                    nTipoIva = 0
                    nTipoRecargo = 0
            End Select


            sCampos = sCampos & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(nTipoIva)
            sCampos = sCampos & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(nTipoRecargo)

            ' Sales account, group and subgroup are copied onto the line as text. Group and
            ' subgroup each take two lookups: first the code on the article, then its description.
            Dim sCtaVentas As String, sGrupoRef As String, sSubGrupoRef As String
            sCtaVentas = objFunciones.Vinculo("Articulos", "strCtaVentas", "strReferencia", sReferencia, NumTipoDato.TextoTipoDato, NumTipoDato.TextoTipoDato)
            sCampos = sCampos & ",strCtaConta"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sCtaVentas), "'", "''") & "'"

            sGrupoRef = objFunciones.Vinculo("Articulos", "strCdGrupoRef", "strReferencia", sReferencia, NumTipoDato.TextoTipoDato, NumTipoDato.TextoTipoDato)
            sGrupoRef = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", sGrupoRef, NumTipoDato.TextoTipoDato, NumTipoDato.TextoTipoDato)
            sCampos = sCampos & ",strGrupoRef"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"

            sSubGrupoRef = objFunciones.Vinculo("Articulos", "strCdSubGrupoRef", "strReferencia", sReferencia, NumTipoDato.TextoTipoDato, NumTipoDato.TextoTipoDato)
            sSubGrupoRef = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", sSubGrupoRef, NumTipoDato.TextoTipoDato, NumTipoDato.TextoTipoDato)
            sCampos = sCampos & ",strSubGrupoRef"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"

            Dim dFecha As Date, dFecEnt As Date
            ' The order's request and delivery dates become the line's start and end dates. They
            ' are concatenated as text, so the stored value follows the current date-to-string
            ' conversion.
            dFecha = objFunciones.Vinculo("PedClientes", "fecFechaSolicitud", "strNumPedido", sNumPedido, NumTipoDato.TextoTipoDato, NumTipoDato.FechaTipoDato)
            sCampos = sCampos & ",fecFechaInicio"
            sValores = sValores & ",'" & dFecha & "'"

            dFecEnt = objFunciones.Vinculo("PedClientes", "fecFechaEntrega", "strNumPedido", sNumPedido, NumTipoDato.TextoTipoDato, NumTipoDato.FechaTipoDato)
            sCampos = sCampos & ",fecFechaFin"
            sValores = sValores & ",'" & dFecEnt & "'"

            ' Rental days count both ends: a start on day 1 and an end on day 3 gives 2 + 1 = 3
            ' days, and a same-day rental gives 1.
            Dim nDiasAlq As Integer = DateDiff(DateInterval.Day, dFecha, dFecEnt) + 1
            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(nDiasAlq)

            ' The coefficient is 1 when the general setting disables coefficients or the article
            ' is marked bolCoeficientePorUno. Otherwise it comes from the Coeficientes row for
            ' exactly nDiasAlq days. When no row has that day count, the largest coefficient in
            ' the table is used; for example, a 45-day rental with rows only up to 30 days takes
            ' the maximum.
            Dim bNoCoef As Boolean
            sCampos = sCampos & ",numCoeficiente"
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                sValores = sValores & ",1"
            Else
                bNoCoef = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.TextoTipoDato, NumTipoDato.LogicoTipoDato)

                If bNoCoef Then
                    sValores = sValores & ",1"
                Else

                    sSql = "SELECT * FROM Coeficientes WHERE numDia=" & nDiasAlq
                    Dim oDataCoef As DataTable, oFilaCoef As DataRow
                    oDataCoef = objFunciones.LlenarDataTable(sSql)
                    If oDataCoef.Rows.Count > 0 Then
                        oFilaCoef = oDataCoef.Rows(0)
                        sValores = sValores & "," & objFunciones.PuntosXComas(CSng(oFilaCoef.Item("numCoef")))
                    Else
                        sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        oDataCoef = objFunciones.LlenarDataTable(sSql)
                        oFilaCoef = oDataCoef.Rows(0)
                        sValores = sValores & "," & objFunciones.PuntosXComas(CSng(oFilaCoef.Item("maxCoef")))
                    End If
                End If
            End If
            sSql = "INSERT INTO ConPedClientes (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

            ' With a delivery note number, the whole quantity is also marked as served on the new
            ' line, matched by reference, line id and warehouse.
            If sNumAlba <> "" Then
                sSql = "UPDATE ConPedClientes SET " _
                & "numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantidadLeida) & ") WHERE strReferencia='" & sReferenciaSql & "' AND nIdConPedCliente=" & nIdLineaCon & " AND numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sSql)
            End If

        Else
            ' An existing line only has its quantities increased; its price, VAT, dates and
            ' coefficient stay as first written. The first matching row is used, and because the
            ' warehouse is part of the filter, the update only affects it when its numCdAlmacen
            ' equals nAlma.
            oFila = oData.Rows(0)

            ' Without a delivery note only the ordered and read quantities grow; with one, the
            ' served quantity grows by the same amount.
            If sNumAlba = "" Then
                sSql = "UPDATE ConPedClientes SET " _
                & "numCantidad=numCantidad+(" & objFunciones.PuntosXComas(nCantidadLeida) & "), " _
                & "numLeidas=numLeidas+(" & objFunciones.PuntosXComas(nCantidadLeida) & ") WHERE strReferencia='" & Replace(oFila("strReferencia"), "'", "''") & "' AND nIdConPedCliente=" & oFila("nIdConPedCliente") & " AND numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sSql)
            Else
                sSql = "UPDATE ConPedClientes SET " _
                       & "numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantidadLeida) & "), " _
                       & "numCantidad=numCantidad+(" & objFunciones.PuntosXComas(nCantidadLeida) & "), " _
                    & "numLeidas=numLeidas+(" & objFunciones.PuntosXComas(nCantidadLeida) & ") WHERE strReferencia='" & Replace(oFila("strReferencia"), "'", "''") & "' AND nIdConPedCliente=" & oFila("nIdConPedCliente") & " AND numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sSql)

            End If
        End If
    End Sub

End Class
