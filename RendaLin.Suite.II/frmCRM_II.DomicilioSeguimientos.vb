' Event handlers and a loader for the CRM form's shipping address, its linked documents and its
' follow-up log. When an address is chosen for a loaded event, its text is written to that event's
' four document tables and to the event row, and the event's documents are reloaded. A button
' attaches a pending document to the event by calling a helper chosen from the document type, then
' refreshes the pending lists. A separate loader fills the follow-up grid from Documentos_Seg and
' tracks whether the grid has been built before in bPrimeraVezSeg.
Imports Funciones

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        Dim sqlDomicilio As String = Nothing
        Dim objFil As DataRowView
        ' The address is saved only when an event is loaded and the focused row holds a nonzero
        ' numIdDomEnvio. Otherwise only the text box is refreshed. Because And does not
        ' short-circuit, both sides are evaluated either way.
        If nIdEvento <> Nothing And objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) <> 0 Then
            ' Finds the full lookup row for the chosen id. If no row has that key, the address
            ' text is cleared, and that empty text is still saved below.
            objFil = slueDomiEnvio.Properties.GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio"))
            If objFil Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The text joins ItemArray columns 1, 3, 4, 5 and 6 with three spaces between
                ' them, skipping column 2. For example, values A, B, C, D and E give "A   B   C
                ' D   E".
                txtInfoDomicilio.Text = objFil.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(6)
            End If

            ' The same id and text go to the quote, order, delivery note and invoice tables, each
            ' matched on numIdEvento. Single quotes in the text are doubled so it stays inside the
            ' SQL string literal. The text must be built before these statements run, because they
            ' store it.
            sqlDomicilio = "UPDATE PreClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' " &
                            "WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sqlDomicilio)

            sqlDomicilio = "UPDATE PedClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' " &
                            "WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sqlDomicilio)

            sqlDomicilio = "UPDATE AlbClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' " &
                           "WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sqlDomicilio)

            sqlDomicilio = "UPDATE FacClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' " &
                           "WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sqlDomicilio)

            ' The event row itself is matched on numId rather than numIdEvento.
            sqlDomicilio = "UPDATE CRM_Eventos SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' " &
                            "WHERE numId=" & nIdEvento
            objFunciones.ExecuteSql(sqlDomicilio)


            ' Reloads the event's documents so the grids show the new address.
            CargarDocumentosEvento()
        Else
            ' With no event loaded, a nonzero id converts to True and only the displayed text is
            ' refreshed. Nothing is written to the database.
            If objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) Then
                objFil = slueDomiEnvio.Properties.GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio"))
                If objFil Is Nothing Then
                    txtInfoDomicilio.Text = ""
                Else
                    txtInfoDomicilio.Text = objFil.Row.ItemArray(1)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(3)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(4)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(5)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " & objFil.Row.ItemArray(6)
                End If
            End If
        End If
        ' After an address is picked, the user lookup opens if no user has been chosen yet,
        ' leading the operator to the next field.
        If slueUsuario.Text = "" Then
            slueUsuario.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' The checks run in order: client, document type, then pending document. Each failure shows a
    ''' message, moves to the missing control and stops. With no event loaded, the handler exits
    ''' without a message.
    ''' </summary>
    Private Sub cmdAñadirPreCli_Click(sender As Object, e As EventArgs) Handles cmdAñadirPreCli.Click

        If slueCliente.Text = "" Then
            objMsgBoxVoz.Show("Para Seleccionar un Documento antes debe asignar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
            Exit Sub
        End If
        If cboTipoDoc.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Tipo deDocumento", False, False, False, "", "")
            cboTipoDoc.ShowPopup()
            Exit Sub
        End If
        If slueDocPendientes.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Documento", False, False, False, "", "")
            slueDocPendientes.ShowPopup()
            Exit Sub
        End If
        If nIdEvento = Nothing Then
            Exit Sub
        Else

            ' Each type text picks a helper and the chain of tables it works on, client or
            ' supplier. The "Otros Clientes" entries pass True as the last argument. Text that
            ' matches no case attaches nothing, but the lists below are still reloaded.
            Select Case cboTipoDoc.Text
                Case "Presupuesto"
                    AñadirPresupuesto("PreClientes", "ConPedClientes", "PedClientes", "ConAlbClientes", "AlbClientes", "ConFacClientes", "FacClientes", False)
                Case "Pedido"
                    AñadirPedido("PedClientes", "ConAlbClientes", "AlbClientes", "ConFacClientes", "FacClientes")
                Case "Albarán"
                    AñadirAlbaran("AlbClientes", "ConFacClientes", "FacClientes")
                Case "Factura"
                    AñadirFactura("FacClientes", False)

                'Proveedores
                Case "Presupuesto Proveedor"
                    AñadirPresupuesto("PreProveedores", "ConPedProveedores", "PedProveedores", "ConAlbProveedores", "AlbProveedores", "ConFacProveedores", "FacProveedores", False)
                Case "Pedido Proveedor"
                    AñadirPedido("PedProveedores", "ConAlbProveedores", "AlbProveedores", "ConFacProveedores", "FacProveedores")
                Case "Albarán Proveedor"
                    AñadirAlbaran("AlbProveedores", "ConFacProveedores", "FacProveedores")
                Case "Factura Proveedor"
                    AñadirFactura("FacProveedores", False)
                Case "Compras Compartidas"
                    AñadirVtos("VtosProveedores")
                Case "Facturas Otros Clientes"
                    AñadirFactura("FacClientes", True)
                Case "Presupuestos Otros Clientes"
                    AñadirPresupuesto("PreClientes", "ConPedClientes", "PedClientes", "ConAlbClientes", "AlbClientes", "ConFacClientes", "FacClientes", True)

            End Select

            ' Refreshes payment control, then the pending list for the same type and client, so
            ' the document just attached can drop out of it.
            CargarControlPagos()
            CargarDocPendientes(cboTipoDoc.Text, slueCliente.EditValue)
        End If
    End Sub

    Private Sub CargarSeguimientos()
        Dim sqlSeg As String
        Dim objGrid As New DiseñoGrid
        ' Clears the entry box before the log is reloaded.
        txtConversacion.Text = ""

        ' Follow-ups are linked through strNumDocumento, which holds the event id as text, with
        ' strTipoDoc 'CRM'. Rows are ordered by Hora only.
        sqlSeg = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg " &
                    "WHERE strNumDocumento='" & Me.nIdEvento & "' AND strTipoDoc='CRM' " &
                    "ORDER BY Hora  "

        ' Each entry gives a caption, a field, a width in pixels and a format kind for
        ' CrearColumnasGrid.
        objGrid.sDatosGridView = New String(,) {{"Fecha", "fecFechaSeg", "100", "Fecha"},
                                                        {"Hora", "Hora", "80", "Hora"},
                                                        {"numId", "numId", "60", "Entero"},
                                                        {"Conversación", "strComentariosSeg", "400", "Memo"},
                                                        {"Usuario", "strUsuario", "130", "Texto"}
        }

        GridConversaciones.DataSource = objDesignerGridBand.CrearColumnasGrid(GridConversaciones, GridConversacionesView, "Seguimiento: " & Me.Text,
                                                            objGrid.sDatosGridView,
                                                            "Listado de Seguimiento",
                                                            "Documentos_Seg",
                                                            sqlSeg, False, bPrimeraVezSeg, False, False, False, Nothing)
        ' The first call passes the field's initial value, and every later call passes True.
        bPrimeraVezSeg = True 'Solo la primera vez sera False
        GridConversacionesView.OptionsView.ShowViewCaption = False
        ' numId is kept in the data source but hidden from the user.
        GridConversacionesView.Columns("numId").Visible = False
        ' Groups rows under their date and expands every group, so each day's conversation is
        ' shown under its own date heading.
        objFunciones.CrearGrupoGRID(GridConversaciones, GridConversacionesView, "fecFechaSeg", False, 2)
        GridConversacionesView.ExpandAllGroups()


        GridConversacionesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        GridConversacionesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        GridConversacionesView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
        NotificacionesBarra()
        txtConversacion.Focus()
    End Sub

End Class
