' Lets the user move a CRM event to a different customer, or pick the customer for an event not
' yet saved. The button click refuses the change when any due date of the event's invoices is not
' pending, or when an open quote, order, delivery-note or invoice form is in a mode other than
' "CONSULTAS". After the user confirms, it loads the customer lookup and opens its popup. The real
' work happens when that popup closes: with a saved event, QueryCloseUp rewrites the customer on
' the event's documents, the event itself, its route sheets and due dates; otherwise it only loads
' the chosen customer's shipping address.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports Funciones
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports Organizador

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Autocompletar"

    ''' <summary>
    ''' Validates and opens the customer picker; no data changes here, since the rewrite runs in
    ''' slueCliente_QueryCloseUp once the popup closes.
    ''' </summary>
    Private Sub cmdCambiarCliente_Click(sender As Object, e As EventArgs) Handles cmdCambiarCliente.Click
        ' An nIdEvento of zero makes the whole click do nothing, so the checks and the picker only
        ' run for a saved event.
        If nIdEvento <> 0 Then
            Dim strsql As String
            strsql = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
            Dim dtFac As DataTable = objFunciones.LlenarDataTable(strsql)
            Dim drFacCliente As DataRow
            If dtFac.Rows.Count > 0 Then
                drFacCliente = dtFac.Rows(0)
                For Each drFacCliente In dtFac.Rows


                    ' Each invoice of the event is checked through the Vinculo lookup of
                    ' bolPendiente in VtosClientes by invoice number. The first False aborts the
                    ' click before the form checks, so one collected or remitted due date on any
                    ' invoice blocks the change.
                    Dim bolPendiente As Boolean = objFunciones.Vinculo("VtosClientes", "bolPendiente", "strNumFactura", drFacCliente.Item("strNumFactura"), 1, 3, "")
                    If bolPendiente = False Then
                        objMsgBoxVoz.Show("No se Puede cambiar de Cliente un Evento con Vencimientos de Factura Cobrados o Remesados" & vbCrLf &
                                         "Anule el cobro del mismo y vuelva a intentarlo", False, False, False, "", "")

                        Exit Sub
                    End If
                Next
            End If

            ' Scans every open form by name, but reads the mode from each form's default instance
            ' (frmPresupuestosClientes and so on), not from the OpenForms entry itself.
            For nVenta As Integer = 0 To Application.OpenForms.Count - 1
                If Application.OpenForms(nVenta).Name = "frmPresupuestosClientes" Then
                    If frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        objMsgBoxVoz.Show("No se puede Realizar el cambio de Cliente, se ha Encontrado un Presupuesto en MODO " & frmPresupuestosClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
                        Exit Sub
                    End If
                End If

                If Application.OpenForms(nVenta).Name = "frmPedidosClientes" Then
                    If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        objMsgBoxVoz.Show("No se puede Realizar el cambio de Cliente, se ha Encontrado un Pedido en MODO " & frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
                        Exit Sub
                    End If
                End If

                If Application.OpenForms(nVenta).Name = "frmAlbaranesClientes" Then
                    If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        objMsgBoxVoz.Show("No se puede Realizar el cambio de Cliente, se ha Encontrado un Albarán en MODO " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
                        Exit Sub
                    End If
                End If

                If Application.OpenForms(nVenta).Name = "frmFacturasClientes" Then
                    If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        objMsgBoxVoz.Show("No se puede Realizar el cambio de Cliente, se ha Encontrado una Factura en MODO " & frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Next
            ' The note warns that every document linked to the event will change customer; only a
            ' vbYes answer goes on.
            Dim respuesta = objMsgBoxVoz.Show("¿Desea Cambiar el Cliente?", False, True, False, "NOTA:", "Se Cambiará de Cliente Todos los Documentos Vinculados al Evento")
            If respuesta = vbYes Then
                ' Fills slueCliente from the Clientes table keyed by numCdCliente, then pops it up
                ' so the user can choose.
                objSlueGrid.CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", True)

                slueCliente.ShowPopup()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fires every time the lookup popup closes, not only after the button. e.Cancel is never set,
    ''' so the popup always closes. The chosen customer is read from the focused row of
    ''' slueViewNombre.
    ''' </summary>
    Private Sub slueCliente_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCliente.QueryCloseUp
        If nIdEvento <> 0 Then

            Dim strsql, strDomicilio, strCodPos, strPoblaci, strProvinc, strNombre As String
            strsql = "SELECT numCdCliente, strNombre, strNif, numCdFormaPago, numCdCtaBancaria, numCdDomiEnvio FROM Clientes WHERE numCdCliente=" & slueViewNombre.GetFocusedRowCellValue("numCdCliente")
            Dim dtCliente As DataTable = objFunciones.LlenarDataTable(strsql)
            Dim drCliente As DataRow
            ' If the code matches no Clientes row, nothing is written, and control falls through
            ' to the contact-field fill below.
            If dtCliente.Rows.Count > 0 Then
                drCliente = dtCliente.Rows(0)

                ' Reads the event's current customer before CRM_Eventos is updated further down,
                ' so the VAT comparison after the updates still sees the outgoing customer.
                Dim nClienteEvento As Long = objFunciones.QuitarNuloN(objFunciones.Vinculo("CRM_Eventos", "nCdCliente", "numID", nIdEvento, 0, 0, ""))
                ' Despite its name, this holds the newly chosen customer's code, which is compared
                ' against nClienteEvento later on.
                Dim numCdClienteEvento As Long = drCliente.Item("numCdCliente")
                objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
                strDomicilio = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", drCliente.Item("numCdDomiEnvio"), 0, 1, "")
                strCodPos = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", drCliente.Item("numCdDomiEnvio"), 0, 1, "")
                strPoblaci = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", drCliente.Item("numCdDomiEnvio"), 0, 1, "")
                strProvinc = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", drCliente.Item("numCdDomiEnvio"), 0, 1, "")
                strNombre = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", drCliente.Item("numCdDomiEnvio"), 0, 1, "")
                ' Builds name, street, postcode, town and province with four spaces after the name
                ' and three between the rest; for example "Ana", "Mayor 1", "28001", "Madrid",
                ' "Madrid" gives "Ana    Mayor 1   28001   Madrid   Madrid".
                Dim strDomicilioEVEnto = strNombre & "    " & strDomicilio & "   " & strCodPos & "   " & strPoblaci & "   " & strProvinc


                txtInfoDomicilio.Text = strNombre & "    " & strDomicilio & "   " & strCodPos & "   " & strPoblaci & "   " & strProvinc

                slueDomiEnvio.EditValue = drCliente.Item("numCdDomiEnvio")

                ' Single quotes are doubled because these values are spliced into SQL string
                ' literals below; O'Neil becomes O''Neil.
                Dim strNombreSql As String = Replace(drCliente.Item("strNombre") & "", "'", "''")
                Dim strNifSql As String = Replace(objFunciones.QuitarNulo(drCliente.Item("strNif")) & "", "'", "''")
                Dim strDomicilioSql As String = Replace(strDomicilioEVEnto & "", "'", "''")

                ' Quotes and invoices skip rows flagged bNoCambiaCliDesdeCRM, while orders and
                ' delivery notes of the event are all rewritten regardless of that flag.
                strsql = "UPDATE PreClientes SET numCdCliente=" & drCliente.Item("numCdCliente") & ", strNomCliente='" & strNombreSql &
                    "', strNifCif='" & strNifSql & "', numCdFormaPago=" & objFunciones.QuitarNuloN(drCliente.Item("numCdFormaPago")) &
                    ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drCliente.Item("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drCliente.Item("numCdCtaBancaria")) &
                    ", strDomicilio='" & strDomicilioSql & "' WHERE numIdEvento=" & nIdEvento & " AND bNoCambiaCliDesdeCRM=0"
                objFunciones.ExecuteSql(strsql)

                strsql = "UPDATE PedClientes SET numCdCliente=" & drCliente.Item("numCdCliente") & ", strNomCliente='" & strNombreSql &
                    "', strNifCif='" & strNifSql & "', numCdFormaPago=" & objFunciones.QuitarNuloN(drCliente.Item("numCdFormaPago")) &
                    ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drCliente.Item("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drCliente.Item("numCdCtaBancaria")) &
                    ", strDomicilio='" & strDomicilioSql & "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strsql)

                strsql = "UPDATE AlbClientes SET numCdCliente=" & drCliente.Item("numCdCliente") & ", strNomCliente='" & strNombreSql &
                    "', strNifCif='" & strNifSql & "', numCdFormaPago=" & objFunciones.QuitarNuloN(drCliente.Item("numCdFormaPago")) &
                    ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drCliente.Item("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drCliente.Item("numCdCtaBancaria")) &
                    ", strDomicilio='" & strDomicilioSql & "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strsql)

                strsql = "UPDATE FacClientes SET numCdCliente=" & drCliente.Item("numCdCliente") & ", strNomCliente='" & strNombreSql &
                    "', strNifCif='" & strNifSql & "', numCdFormaPago=" & objFunciones.QuitarNuloN(drCliente.Item("numCdFormaPago")) &
                    ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drCliente.Item("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drCliente.Item("numCdCtaBancaria")) &
                    ", strDomicilio='" & strDomicilioSql & "' WHERE numIdEvento=" & nIdEvento & " AND bNoCambiaCliDesdeCRM=0 "
                objFunciones.ExecuteSql(strsql)

                strsql = "UPDATE CRM_Eventos SET nCdCliente=" & drCliente.Item("numCdCliente") & " WHERE numID=" & nIdEvento
                objFunciones.ExecuteSql(strsql)

                ' Route sheets store only the customer name, so the name is the only field
                ' refreshed there.
                strsql = "UPDATE CRM_HojasRuta SET strNombreCliente='" & strNombreSql & "' WHERE nIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strsql)

                ' Invoices are read back after the update, so each due date copies its own
                ' invoice's current values. Invoices kept by bNoCambiaCliDesdeCRM still hold the
                ' old customer, so their due dates are rewritten with that same old data.
                strsql = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
                dtCliente = objFunciones.LlenarDataTable(strsql)

                If dtCliente.Rows.Count > 0 Then
                    drCliente = dtCliente.Rows(0)
                    For Each drCliente In dtCliente.Rows
                        strsql = "UPDATE VtosClientes SET numCdCliente=" & drCliente.Item("numCdCliente") & ", strNombre='" & Replace(drCliente.Item("strNomCliente") & "", "'", "''") &
                    "', numCdCtaBancaria=" & objFunciones.QuitarNuloN(drCliente.Item("numCdCtaBancaria")) & " WHERE strNumFactura='" & Replace(drCliente.Item("strNumFactura") & "", "'", "''") & "'"
                        objFunciones.ExecuteSql(strsql)
                    Next
                End If
                ' Reloads the event's document lists so they show the rewritten customer data.
                CargarDocumentosEvento()
                ' The first pair of lookups reads the old customer's VAT type and regime, the
                ' second pair the new customer's. A difference in either shows the warning label.
                Dim nTipoIvaEvento As Integer = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nClienteEvento, 0, 0, "")
                Dim cRegiIvaEVEentrantes As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nClienteEvento, 0, 1, "")
                Dim nTipoIvaClienteEntrante As Integer = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", numCdClienteEvento, 0, 0, "")
                Dim cRegiIvaClienteEntrante As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", numCdClienteEvento, 0, 1, "")
                ' The label is only ever switched on here, never hidden, so it stays visible after
                ' a later change whose VAT matches.
                If nTipoIvaEvento <> nTipoIvaClienteEntrante Then
                    lblInfoTipoIvaDistinto.Visible = True
                End If
                If cRegiIvaEVEentrantes <> cRegiIvaClienteEntrante Then
                    lblInfoTipoIvaDistinto.Visible = True
                End If

                cmdInfoVincular.Visible = True
                ' Leaves before the contact-field fill, so on a successful change of a saved event
                ' the email and phone fields are never filled from the new customer.
                Exit Sub
            End If
        Else
            ' With no saved event yet, nothing is written to the database; only the
            ' shipping-address lookup and its text are set for the chosen customer.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            ' Defaults the shipping address to the customer's numCdDomiEnvio; the address fields
            ' below are then looked up from that selected value.
            slueDomiEnvio.EditValue = objFunciones.Vinculo("Clientes", "numCdDomiEnvio", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), 0, 0, "")
            Dim strDomicilio, strCodPos, strPoblaci, strProvinc, strNombre As String
            strDomicilio = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", slueDomiEnvio.EditValue, 0, 1, "")
            strCodPos = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", slueDomiEnvio.EditValue, 0, 1, "")
            strPoblaci = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", slueDomiEnvio.EditValue, 0, 1, "")
            strProvinc = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", slueDomiEnvio.EditValue, 0, 1, "")
            strNombre = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", slueDomiEnvio.EditValue, 0, 1, "")
            txtInfoDomicilio.Text = strNombre & "    " & strDomicilio & "   " & strCodPos & "   " & strPoblaci & "   " & strProvinc

        End If

        ' Each contact field is filled only when empty, so anything the user already typed is
        ' kept. The email, phone and mobile come from the focused customer.
        If txtEmail.Text = "" Then
            txtEmail.Text = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), 0, 1, "")
        End If

        If txtTelfono1.Text = "" Then
            txtTelfono1.Text = objFunciones.Vinculo("Clientes", "strTelefo", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), 0, 1, "")
        End If
        If txtTelfono2.Text = "" Then
            txtTelfono2.Text = objFunciones.Vinculo("Clientes", "strMovil", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), 0, 1, "")
        End If
        ' Reached only through the no-event path or when the chosen customer was not found, since
        ' the successful event path shows this button and exits earlier.
        cmdInfoVincular.Visible = True
    End Sub

#End Region


End Class
