' Lists documents not yet tied to any CRM event (numIdEvento=0) in the slueDocPendientes lookup,
' then links the chosen one to the current event by writing nIdEvento into its numIdEvento column.
' CargarDocPendientes fills the lookup for the requested document kind; the Añadir methods then
' read slueDocPendientes.Text as the document number and update the matching row.
' AñadirPresupuesto, AñadirPedido and AñadirAlbaran also follow link tables down the chain quote,
' order, delivery note, invoice, so children inherit the same event. AñadirFactura (for
' FacProveedores only) and AñadirVtos refuse to link a supplier invoice and its due-date receipts
' to the same event. Each method that reaches its updates finishes by calling
' CargarDocumentosEvento and CargarControlGastos(False).
Imports DevExpress.XtraEditors


Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control Documental"
    ' Tablas: Clientes: PreClientes, PedClientes, AlbClientes, FacClientes
    ' Proveedores: PreProveedores, PedProveedores, AlbProveedores, FacProveedores
    ' Vencimientos: VtosProveedores
    Private Sub CargarDocPendientes(sTipoDoc As String, nCodigoCli As Long)
        ' An empty kind leaves the lookup and the footer untouched. A kind that matches no Case
        ' loads nothing but still reaches the footer line.
        If sTipoDoc = "" Then Exit Sub
        Dim sSql As String
        Select Case sTipoDoc
            Case "Presupuesto"
                ' Client cases filter by both client and link state, so only this client's
                ' unlinked documents appear. For example, nCodigoCli=42 produces "WHERE
                ' numCdCliente = 42 AND numIdEvento=0".
                Dim sNoPoderCrearDoc As String = " AND numIdEvento=0"
                sSql = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PreClientes " _
                & "WHERE numCdCliente = " & nCodigoCli & sNoPoderCrearDoc & "  ORDER BY strNumPresupuesto DESC"
                ' Every case passes the same argument order: key column, a text, party code
                ' column, party name column, a heading and an amount column. Each named column is
                ' one selected by the query above.
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPresupuesto", "Presupuesto", "numCdCliente",
                                 "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
            Case "Pedido"
                Dim sNoPoderCrearDoc As String = " AND numIdEvento=0"
                sSql = "SELECT DISTINCT strNumPedido, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PedClientes " _
                & "WHERE numCdCliente = " & nCodigoCli & sNoPoderCrearDoc & " ORDER BY strNumPedido DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPedido", "Pedido", "numCdCliente",
                                 "strNomCliente", "Pedidos del Cliente", "numTotalImporte")
            ' The Case text is accented, so a caller passing "Albaran" without the accent matches
            ' nothing and loads no list.
            Case "Albarán"
                Dim sNoPoderCrearDoc As String = " AND numIdEvento=0"
                sSql = "SELECT DISTINCT strNumAlbaran, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM AlbClientes " _
                & "WHERE numCdCliente = " & nCodigoCli & sNoPoderCrearDoc & " ORDER BY strNumAlbaran DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumAlbaran", "Albaran", "numCdCliente",
                                 "strNomCliente", "Albaranes del Cliente", "numTotalImporte")
            Case "Factura"
                Dim sNoPoderCrearDoc As String = " AND numIdEvento=0"
                sSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM FacClientes " _
                & "WHERE numCdCliente = " & nCodigoCli & sNoPoderCrearDoc & " ORDER BY strNumFactura DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumFactura", "Factura", "numCdCliente",
                                 "strNomCliente", "Facturas del Cliente", "numTotalImporte")
            ' Supplier cases ignore nCodigoCli and list unlinked documents of every supplier. The
            ' supplier code column is spelled numCdProvedor here and in the argument.
            Case "Presupuesto Proveedor"
                sSql = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM PreProveedores " _
                & "WHERE numIdEvento=0 ORDER BY strNumPresupuesto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPresupuesto", "Presupuesto", "numCdProvedor",
                                                 "strNomProve", "Presupuestos de Proveedores", "numTotalImporte")
            Case "Pedido Proveedor"
                sSql = "SELECT DISTINCT strNumPedido, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM PedProveedores " _
                & "WHERE numIdEvento=0 ORDER BY strNumPedido DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPedido", "Pedido", "numCdProvedor",
                                                "strNomProve", "Pedidos de Proveedores", "numTotalImporte")
            Case "Albarán Proveedor"
                sSql = "SELECT DISTINCT strNumAlbaran, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM AlbProveedores " _
                & "WHERE numIdEvento=0 ORDER BY strNumAlbaran DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumAlbaran", "Albaran", "numCdProvedor",
                                                 "strNomProve", "Albaranes de Proveedores", "numTotalImporte")
            Case "Factura Proveedor"
                sSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM FacProveedores " _
                & "WHERE numIdEvento=0 ORDER BY strNumFactura DESC"

                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumFactura", "Factura", "numCdProvedor",
                                                 "strNomProve", "Facturas de Proveedores", "numTotalImporte")
            ' Lists supplier due-date receipts still unlinked, each joined to its invoice for the
            ' observations and supplier code. There is no DISTINCT, so there is one row per join
            ' match, newest due date first. The key is strNumRecibo and the amount is
            ' numImporteVto, which AñadirVtos later relies on.
            Case "Compras Compartidas"
                sSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, " _
                & "VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor FROM " _
                & "VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura WHERE VtosProveedores.numIdEvento=0 " _
                & "ORDER BY VtosProveedores.fecFechaVto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumRecibo", "Nº Recibo", "numCdProvedor",
                "strNombre", "Vencimientos de Proveedores", "numImporteVto")
            ' The "Otros Clientes" kinds drop the client filter and show unlinked invoices or
            ' quotes of all clients.
            Case "Facturas Otros Clientes"
                sSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM FacClientes" _
                & " WHERE numIdEvento=0 ORDER BY strNumFactura DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumFactura", "Factura", "numCdCliente",
                                                 "strNomCliente", "Facturas del Cliente", "numTotalImporte")
            Case "Presupuestos Otros Clientes"
                sSql = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PreClientes" _
                & " WHERE numIdEvento=0 ORDER BY strNumPresupuesto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPresupuesto", "Presupuesto", "numCdCliente",
                                                 "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
        End Select

        ' Runs after whichever list was loaded, so the footer is hidden for every non-empty kind.
        slueDocPendientesView.OptionsView.ShowFooter = False
    End Sub
    ''' <summary>
    ''' Table names come in as parameters so one routine serves both client and supplier chains.
    ''' Each sTablaCon table is read as a link table that maps a parent number to the numbers of its
    ''' child documents.
    ''' </summary>
    Private Sub AñadirPresupuesto(sTablaPre As String, sTablaConPed As String, sTablaPed As String, sTablaConAlb As String, sTablaAlb As String,
                                  sTablaConFac As String, sTablaFac As String, bNoCambiaCliDesdeCRM As Boolean)
        Dim sSql As String
        Dim sSqlFechas As String
        ' When the setting is off, sSqlFechas stays Nothing, which concatenates as an empty
        ' string, so the SET clause simply omits the dates. When it is on, a day 5 of month 3 is
        ' written as '05/03/' plus the year. The fragment starts with a comma so it can follow any
        ' earlier assignment.
        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = True Then
            sSqlFechas = " ,fecFechaSolicitud='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' "
        End If

        ' With nothing selected, the method leaves before any update or reload.
        If slueDocPendientes.Text = "" Then Exit Sub
        ' Doubling single quotes keeps the number inside the SQL literal: O'1 becomes O''1.
        Dim sCodigo As String = Replace(slueDocPendientes.Text, "'", "''")

        'PRESUPUESTO
        Dim sQueryNoChge As String
        ' When set, the flag is written into the quote row only. Order, delivery note and invoice
        ' rows never receive it.
        If bNoCambiaCliDesdeCRM = True Then
            sQueryNoChge = " ,bNoCambiaCliDesdeCRM=1 "
        End If
        sSql = "UPDATE " & sTablaPre & " SET numIdEvento=" & nIdEvento & sQueryNoChge & sSqlFechas & " WHERE strNumPresupuesto='" & sCodigo & "'"

        objFunciones.ExecuteSql(sSql)
        'PEDIDOS
        If bNoCambiaCliDesdeCRM = False Then
            ' When the flag is set, only the quote is linked and the cascade is skipped entirely.
            ' Otherwise, orders are found by the link table's sNumPresupuesto column.
            sSql = "SELECT DISTINCT strNumPedido FROM " & sTablaConPed & " WHERE sNumPresupuesto='" & sCodigo & "'"
            Dim dtPedi As DataTable = objFunciones.LlenarDataTable(sSql)
            If dtPedi.Rows.Count > 0 Then
                For Each drPedi As DataRow In dtPedi.Rows
                    ' Each order gets the same event id and, if enabled, the same dates as the
                    ' quote.
                    sSql = "UPDATE " & sTablaPed & " SET numIdEvento=" & nIdEvento & " " & sSqlFechas & " WHERE strNumPedido='" & Replace(drPedi("strNumPedido").ToString(), "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)

                    'ALBARANES
                    sSql = "SELECT DISTINCT strNumAlbaran FROM " & sTablaConAlb & " WHERE sNumPedido='" & Replace(drPedi("strNumPedido").ToString(), "'", "''") & "'"
                    ' Per order, delivery notes come from the link table's sNumPedido. For
                    ' example, quote P1 with orders D1 and D2, where D1 has note A1 and A1 has
                    ' invoices F1 and F2, issues six UPDATEs: 1 quote, 2 orders, 1 note and 2
                    ' invoices.
                    Dim dtAlba As DataTable = objFunciones.LlenarDataTable(sSql)
                    If dtAlba.Rows.Count > 0 Then
                        For Each drAlba As DataRow In dtAlba.Rows
                            sSql = "UPDATE " & sTablaAlb & " SET numIdEvento=" & nIdEvento & " " & sSqlFechas & " WHERE strNumAlbaran='" & Replace(drAlba("strNumAlbaran").ToString(), "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)

                            'FACTURAS
                            sSql = "SELECT DISTINCT strNumFactura FROM " & sTablaConFac & " WHERE sNumAlbaran='" & Replace(drAlba("strNumAlbaran").ToString(), "'", "''") & "'"
                            ' Invoices of each delivery note are found through sNumAlbaran and
                            ' linked last, at the deepest level of the nesting.
                            Dim dtFac As DataTable = objFunciones.LlenarDataTable(sSql)
                            If dtFac.Rows.Count > 0 Then
                                For Each drFac As DataRow In dtFac.Rows
                                    sSql = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & " " & sSqlFechas & " WHERE strNumFactura='" & Replace(drFac("strNumFactura").ToString(), "'", "''") & "'"
                                    objFunciones.ExecuteSql(sSql)
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        End If

        ' Reloads only after all updates, so the event's document list and expenses reflect the
        ' whole cascade.
        CargarDocumentosEvento()
        CargarControlGastos(False)
    End Sub
    ''' <summary>
    ''' Same cascade as AñadirPresupuesto but starting at an order. It always descends and never
    ''' writes bNoCambiaCliDesdeCRM.
    ''' </summary>
    Private Sub AñadirPedido(sTablaPed As String, sTablaConAlb As String, sTablaAlb As String, sTablaConFac As String, sTablaFac As String)
        Dim sSql As String
        Dim sSqlFechas As String
        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = True Then
            sSqlFechas = " ,fecFechaSolicitud='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' "
        End If
        Dim sCodigo As String = Replace(slueDocPendientes.Text, "'", "''")
        sSql = "UPDATE " & sTablaPed & " SET numIdEvento=" & nIdEvento & sSqlFechas & " WHERE strNumPedido='" & sCodigo & "'"
        objFunciones.ExecuteSql(sSql)

        'ALBARANES
        sSql = "SELECT DISTINCT strNumAlbaran FROM " & sTablaConAlb & " WHERE sNumPedido='" & sCodigo & "'"
        ' The link table is queried with the escaped selected order number, the same value used in
        ' the UPDATE above.
        Dim dtAlba As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtAlba.Rows.Count > 0 Then
            For Each drAlba As DataRow In dtAlba.Rows
                sSql = "UPDATE " & sTablaAlb & " SET numIdEvento=" & nIdEvento & " " & sSqlFechas & " WHERE strNumAlbaran='" & Replace(drAlba("strNumAlbaran").ToString(), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                'FACTURAS
                sSql = "SELECT DISTINCT strNumFactura FROM " & sTablaConFac & " WHERE sNumAlbaran='" & Replace(drAlba("strNumAlbaran").ToString(), "'", "''") & "'"
                Dim dtFac As DataTable = objFunciones.LlenarDataTable(sSql)
                If dtFac.Rows.Count > 0 Then
                    For Each drFac As DataRow In dtFac.Rows
                        sSql = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & " " & sSqlFechas & " WHERE strNumFactura='" & Replace(drFac("strNumFactura").ToString(), "'", "''") & "'"
                        objFunciones.ExecuteSql(sSql)
                    Next
                End If
            Next
        End If
        CargarDocumentosEvento()
        CargarControlGastos(False)
    End Sub
    ''' <summary>
    ''' Links a delivery note and then every invoice the link table lists for it.
    ''' </summary>
    Private Sub AñadirAlbaran(sTablaAlb As String, sTablaConFac As String, sTablaFac As String)
        Dim sSql As String
        Dim sSqlFechas As String
        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = True Then
            ' This fragment has no trailing space, but the WHERE text begins with one, so the
            ' statement stays well formed.
            sSqlFechas = " ,fecFechaSolicitud='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If
        Dim sCodigo As String = Replace(slueDocPendientes.Text, "'", "''")
        sSql = "UPDATE " & sTablaAlb & " SET numIdEvento=" & nIdEvento & sSqlFechas & " WHERE strNumAlbaran='" & sCodigo & "'"
        objFunciones.ExecuteSql(sSql)

        'FACTURAS
        sSql = "SELECT DISTINCT strNumFactura FROM " & sTablaConFac & " WHERE sNumAlbaran='" & sCodigo & "'"
        Dim dtFac As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtFac.Rows.Count > 0 Then
            For Each drFac As DataRow In dtFac.Rows
                sSql = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & " " & sSqlFechas & " WHERE strNumFactura='" & Replace(drFac("strNumFactura").ToString(), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If


        CargarDocumentosEvento()
        CargarControlGastos(False)
    End Sub
    ''' <summary>
    ''' Links a single invoice with no cascade. The flag is written only when bNoCambiaCliDesdeCRM
    ''' is true.
    ''' </summary>
    Private Sub AñadirFactura(sTablaFac As String, bNoCambiaCliDesdeCRM As Boolean)
        Dim sSql As String
        'FACTURAS
        Dim sCodigo As String = Replace(slueDocPendientes.Text, "'", "''")
        ' For supplier invoices only, any receipt of the same invoice already tied to this event
        ' blocks the link. Receipts tied to other events do not.
        If sTablaFac = "FacProveedores" Then
            sSql = "SELECT strNumRecibo FROM VtosProveedores WHERE numIdEvento=" & nIdEvento & " AND strNumFactura='" & sCodigo & "'"
            Dim dtVto As DataTable = objFunciones.LlenarDataTable(sSql)
            If dtVto.Rows.Count > 0 Then
                objMsgBoxVoz.Show("ATENCIÓN" & vbNewLine & "No se Puede Vincular esta Factura" & vbNewLine & "Se han Encontrado Vencimientos Vinculados de esta misma Factura", False, False, False, "", "")
                ' Leaves before the update and the reload, so nothing changes.
                Exit Sub
            End If
        End If
        Dim sSqlFechas As String
        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = True Then
            sSqlFechas = " ,fecFechaSolicitud='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If
        Dim sQueryNoChge As String
        If bNoCambiaCliDesdeCRM = True Then
            sQueryNoChge = " ,bNoCambiaCliDesdeCRM=1 "
        End If
        ' Here the dates precede the flag in SET. The order of assignments does not affect the
        ' result.
        sSql = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & sSqlFechas & sQueryNoChge & " WHERE strNumFactura='" & sCodigo & "'"
        objFunciones.ExecuteSql(sSql)

        CargarDocumentosEvento()
        CargarControlGastos(False)
    End Sub
    Private Sub AñadirVtos(sTablaVto As String)
        'VENCIMIENTOS
        Dim sCodigo As String = Replace(Microsoft.VisualBasic.Left(slueDocPendientes.Text, 11), "'", "''")

        ' The check always reads FacProveedores, whatever table sTablaVto names, and blocks if
        ' that invoice is already on this event.
        Dim sSql As String = "SELECT strNumFactura FROM FacProveedores WHERE numIdEvento=" & nIdEvento & " AND strNumFactura='" & sCodigo & "'"
        Dim dtVto As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtVto.Rows.Count > 0 Then
            objMsgBoxVoz.Show("ATENCIÓN" & vbNewLine & "No se Puede Vincular este Vencimiento" & vbNewLine & "Se ha Encontrado Vinculado la Factura", False, False, False, "", "")
            Exit Sub
        End If

        ' The update matches on the full selected receipt number, not the 11-character prefix, and
        ' sets no date columns.
        sSql = "UPDATE " & sTablaVto & " SET numIdEvento=" & nIdEvento & " WHERE strNumRecibo='" & Replace(slueDocPendientes.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

        ' Refreshes the event views only after a successful link. The blocked path above returns
        ' first.
        CargarDocumentosEvento()
        CargarControlGastos(False)
    End Sub
#End Region

End Class
