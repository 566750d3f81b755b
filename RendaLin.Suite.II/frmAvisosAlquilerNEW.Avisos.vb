' Lists rental notices from AvisosAlquiler as colour-coded tiles and as calendar appointments,
' with one counter label per notice category and a side panel showing the lines of the focused
' notice's document. CargarAvisos is the single refresh path: the counter clicks, form activation,
' the timer and the reset dialog all call it. It stores the filter in sFiltroAvisos, rebinds the
' grid, recounts every counter, and redraws the calendar if it is on screen. Menu and bar-button
' actions work on the focused tile. They work out the document type from its flags
' bPresuConfirmados, bSalidasPend, bDevolPend, bRecogidasPend and bEntregasPend. Each flag maps to
' a fixed header table, lines table, key column and document form.
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load-order action. The two flag checks are independent If blocks, so a row with both
    ''' bSalidasPend and bDevolPend set opens the outgoing dialog and then the incoming one, in that
    ''' order.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Dim frmOrden As frmOrdenCargaEANSalida
        Dim sNumpedido As String

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            frmOrden = New frmOrdenCargaEANSalida
            sNumpedido = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
            ' The EAN load order is created before the dialog is shown, so the dialog opens on an
            ' order that already exists for this order number.
            objOrdenCarga.CrearOrdenCargaEAN(sNumpedido)
            Dim sOrdenCarga As String = objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", sNumpedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            ' Any order whose strOrdenCarga is not exactly "Independiente" gets the update-order
            ' box ticked and hidden, so the user cannot untick it; an independent order leaves the
            ' box as the form sets it.
            If sOrdenCarga <> "Independiente" Then
                frmOrden.chkActuPedido.Checked = True
                frmOrden.chkActuPedido.Visible = False
            End If
            frmOrden.txtNumPedido.Text = sNumpedido
            frmOrden.ShowDialog()
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            sNumpedido = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
            ' For a return, the focused number is a delivery note, and the order number comes from
            ' its lines table. The extra condition skips lines with an empty sNumPedido. An empty
            ' result means no such line exists, and the handler stops with a message.
            Dim sNumPedidoEntrada As String = objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", sNumpedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, " AND sNumPedido<>''")
            If sNumPedidoEntrada = "" Then
                objMsgBoxVoz.Show("No se ha encontrado el Albarán", False, False, False, "", "")
                Exit Sub
            End If
            Dim frm As New frmOrdenCargaEANEntrada
            frm.sNumPedido = sNumPedidoEntrada
            frm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Points the Windows default printer at the user's configured printer for the given header
    ''' table before a report is sent. An empty setting leaves the current default untouched. Any
    ''' table name not listed here falls to strRestoDocu.
    ''' </summary>
    Private Sub Impresora(ByVal sTabla As String)
        Select Case sTabla

            Case "PreClientes"
                If objConfiguracion.struConfiUsuarios.strPresuVentas <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strPresuVentas)
                End If
            Case "PedClientes"
                If objConfiguracion.struConfiUsuarios.strPediVentas <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strPediVentas)
                End If
            Case "AlbClientes"
                If objConfiguracion.struConfiUsuarios.strAlbaVentas <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strAlbaVentas)
                End If
            Case "PedProveedores"
                If objConfiguracion.struConfiUsuarios.strPedidoCompras <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strPedidoCompras)
                End If
            Case "AlbProveedores"
                If objConfiguracion.struConfiUsuarios.strAlbaCompra <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strAlbaCompra)
                End If
            Case Else
                If objConfiguracion.struConfiUsuarios.strRestoDocu <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strRestoDocu)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Print action: for each flag set on the focused row, it reads the party code from the
    ''' document header, then that party's report format, selects the printer, and prints. Several
    ''' flags set means several documents are printed.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PreClientes", "numCdCliente", "strNumPresupuesto", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim sFormatoPedido As String = objFunciones.Vinculo("Clientes", "strFormatoPresu", "numCdCliente", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
            Impresora("PreClientes")
            ' Single quotes are doubled so the number stays inside the SQL literal; for example, a
            ' number A'1 becomes 'A''1'.
            objInformes.MuestraFormatos(sFormatoPedido, "Presupuesto de Ventas", " WHERE PreClientes.strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'", True, "")
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PedClientes", "numCdCliente", "strNumPedido", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim sFormatoPedido As String = objFunciones.Vinculo("Clientes", "strFormatoPedi", "numCdCliente", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
            Impresora("PedClientes")
            objInformes.MuestraFormatos(sFormatoPedido, "Pedido de Ventas", " WHERE PedClientes.strNumPedido='" & Replace(sNumDoc, "'", "''") & "'", True, "")
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim sFormatoPedido As String = objFunciones.Vinculo("Clientes", "strFormatoAlba", "numCdCliente", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
            Impresora("AlbClientes")
            objInformes.MuestraFormatos(sFormatoPedido, "Albarán de Ventas", " WHERE AlbClientes.strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'", True, "")
        End If

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bRecogidasPend") = True Then
            ' Supplier documents read the header column numCdProvedor and match it against
            ' numCdProveedor in Proveedores; both names are used as the tables define them.
            Dim lCodCliente As Long = objFunciones.Vinculo("PedProveedores", "numCdProvedor", "strNumPedido", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim sFormatoPedido As String = objFunciones.Vinculo("Proveedores", "strFormatoPedi", "numCdProveedor", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
            Impresora("PedProveedores")
            objInformes.MuestraFormatos(sFormatoPedido, "Pedido de Compras", " WHERE PedProveedores.strNumPedido='" & Replace(sNumDoc, "'", "''") & "'", True, "")
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bEntregasPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("AlbProveedores", "numCdProvedor", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim sFormatoPedido As String = objFunciones.Vinculo("Proveedores", "strFormatoAlba", "numCdProveedor", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
            Impresora("AlbProveedores")
            objInformes.MuestraFormatos(sFormatoPedido, "Albarán de Compras", " WHERE AlbProveedores.strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'", True, "")
        End If
    End Sub
    ''' <summary>
    ''' Preview action: same flag dispatch as printing, but passes header table, number, party code,
    ''' key column and the document's bolAlquiler value to VistaPrevia instead of choosing a format
    ''' and printer.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PreClientes", "numCdCliente", "strNumPresupuesto", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

            Dim bAlquiler As Boolean = objFunciones.Vinculo("PreClientes", "bolAlquiler", "strNumPresupuesto", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            objInformes.VistaPrevia("PreClientes", sNumDoc, lCodCliente, "strNumPresupuesto", bAlquiler, "", False)
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PedClientes", "numCdCliente", "strNumPedido", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim bAlquiler As Boolean = objFunciones.Vinculo("PedClientes", "bolAlquiler", "strNumPedido", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

            objInformes.VistaPrevia("PedClientes", sNumDoc, lCodCliente, "strNumPedido", bAlquiler, "", False)
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim bAlquiler As Boolean = objFunciones.Vinculo("AlbClientes", "bolAlquiler", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

            objInformes.VistaPrevia("AlbClientes", sNumDoc, lCodCliente, "strNumAlbaran", bAlquiler, "", False)
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bRecogidasPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PedProveedores", "numCdProvedor", "strNumPedido", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim bAlquiler As Boolean = objFunciones.Vinculo("PedProveedores", "bolAlquiler", "strNumPedido", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

            objInformes.VistaPrevia("PedProveedores", sNumDoc, lCodCliente, "strNumPedido", bAlquiler, "", False)
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bEntregasPend") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("AlbProveedores", "numCdProvedor", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")


            Dim bAlquiler As Boolean = objFunciones.Vinculo("AlbProveedores", "bolAlquiler", "strNumAlbaran", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

            objInformes.VistaPrevia("AlbProveedores", sNumDoc, lCodCliente, "strNumAlbaran", bAlquiler, "", False)
        End If
    End Sub
    ''' <summary>
    ''' Incident action: each flag sets an upper-case document type label and a caption prefix. When
    ''' several flags are set, the last matching block wins, so bEntregasPend outranks the others.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
        Dim sTipoDoc As String
        Dim sMensaje As String
        Dim sSql As String
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            sTipoDoc = "PRESUPUESTOS VENTAS"
            sMensaje = "Presupuesto de Cliente Nº "
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            sTipoDoc = "PEDIDOS VENTAS"
            sMensaje = "Pedido de Cliente Nº "
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            sTipoDoc = "ALBARANES VENTAS"
            sMensaje = "Albarán de Cliente Nº "
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bRecogidasPend") = True Then
            sTipoDoc = "PEDIDOS COMPRAS"
            sMensaje = "Pedido de Proveedor Nº "
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bEntregasPend") = True Then
            sTipoDoc = "ALBARANES COMPRAS"
            sMensaje = "Albarán de Proveedor Nº "
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        ' Incidents are shown only when the row has a document number. The type labels used here
        ' differ from the ones the tracking action passes to frmSeguimiento, so keep each set as
        ' written.
        If sNumDoc <> "" Then
            objAuxiliares.MostrarIncidenciasDoc(sNumDoc, sTipoDoc, sMensaje & " " & sNumDoc, "", False)
        End If
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Reuses the double-click handler; passing Nothing for e is fine because that handler
        ' never reads e.
        grdEventosView_ItemDoubleClick(grdEventos.MainView, Nothing)
    End Sub

    ''' <summary>
    ''' Tracking action: reads the focused row through gView, opens frmSeguimiento for the number
    ''' and type, and, once the dialog closes with bHayCambios set, rebuilds that document's notice
    ''' and logs an EDITAR line in the rental control.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(gView.GetRowCellValue(gView.FocusedRowHandle, "strNumDocumento"))
        If sNumDoc = "" Then Exit Sub
        Dim sTipoDoc As String
        Dim sSql As String
        ' As with the incident action, a later matching flag overwrites sTipoDoc, so the order of
        ' these blocks decides the type when several flags are set.
        If gView.GetRowCellValue(gView.FocusedRowHandle, "bPresuConfirmados") = True Then
            sTipoDoc = "Presupuesto Venta"
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If gView.GetRowCellValue(gView.FocusedRowHandle, "bSalidasPend") = True Then
            sTipoDoc = "Pedido Venta"
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If gView.GetRowCellValue(gView.FocusedRowHandle, "bDevolPend") = True Then
            sTipoDoc = "Albarán Venta"
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If gView.GetRowCellValue(gView.FocusedRowHandle, "bRecogidasPend") = True Then
            sTipoDoc = "Pedido Compra"
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        If gView.GetRowCellValue(gView.FocusedRowHandle, "bEntregasPend") = True Then
            sTipoDoc = "Albarán Compra"
            sSql = "SELECT strComentariosSeg FROM Documentos_Seg WHERE strTipoDoc='" & sTipoDoc & "' AND strNumDocumento ='" & sNumDoc & "'"
        End If
        Dim frm As New frmSeguimiento

        frm.Text = sTipoDoc & " Nº: " & sNumDoc
        frm.MostrarSeguimiento(sNumDoc, sTipoDoc)
        frm.ShowDialog()
        ' The Case labels must match the sTipoDoc strings assigned above character for character,
        ' accents included, or no rebuild or log happens.
        Select Case sTipoDoc
            Case "Presupuesto Venta"
                If frm.bHayCambios Then
                    ' The quote notice is rebuilt only when the current user's bIncluirPre setting
                    ' is on. The EDITAR log line below is written either way.
                    Dim bPresupuesto As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Boleano, "")

                    If bPresupuesto = True Then
                        objAvisosAlquiler.PresupuestosConfirmados(sNumDoc, False)
                    End If
                    InsertarLineaControlAlquiler(sNumDoc, "Presupuesto Venta", objFunciones.Usuario, "EDITAR")
                End If
            Case "Pedido Venta"
                If frm.bHayCambios Then
                    objAvisosAlquiler.PedidosClientes(sNumDoc, False)
                    InsertarLineaControlAlquiler(sNumDoc, "Pedido Venta", objFunciones.Usuario, "EDITAR")
                End If
            Case "Albarán Venta"
                If frm.bHayCambios Then
                    objAvisosAlquiler.DevolAlbaranVenta(sNumDoc, False)
                    InsertarLineaControlAlquiler(sNumDoc, "Albarán Venta", objFunciones.Usuario, "EDITAR")
                End If
            Case "Pedido Compra"
                If frm.bHayCambios Then
                    objAvisosAlquiler.SalidasPendientesProve(sNumDoc, False)
                    InsertarLineaControlAlquiler(sNumDoc, "Pedido Compra", objFunciones.Usuario, "EDITAR")
                End If
            Case "Albarán Compra"
                If frm.bHayCambios Then
                    objAvisosAlquiler.DevolPendientesProve(sNumDoc, False)
                    InsertarLineaControlAlquiler(sNumDoc, "Albarán Compra", objFunciones.Usuario, "EDITAR")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Prints a customer delivery note in its customer's format, passing the number as the last
    ''' argument. Afterwards it deletes the ControlAlquiler rows with action 'IMPRIMIR ALBARÁN' for
    ''' that number. The delete runs after MuestraFormatos returns, so the pending-print entry goes
    ''' only once printing has been asked for.
    ''' </summary>
    Private Sub ImprimirAlbaran(sNumero As String)
        Dim sFormatoAlbaran As String
        Dim lCodCliente As Long
        Dim sCondicion As String
        lCodCliente = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumero, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        sFormatoAlbaran = objFunciones.Vinculo("Clientes", "strFormatoAlba", "numCdCliente", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
        sCondicion = " WHERE AlbClientes.strNumAlbaran='" & Replace(sNumero, "'", "''") & "' "
        objInformes.MuestraFormatos(sFormatoAlbaran, "Albarán Clientes", sCondicion, True, sNumero)
        objFunciones.ExecuteSql("DELETE FROM ControlAlquiler WHERE sAccion='IMPRIMIR ALBARÁN' AND sNumDocumento='" & Replace(sNumero, "'", "''") & "'")
    End Sub
    ''' <summary>
    ''' Handlers for HTML element clicks; each filter string must stay identical to its entry in
    ''' FiltrosAvisos, or the counter and the list it opens will disagree. CargarAvisos adds the
    ''' filter after "FROM AvisosAlquiler " with a trailing space, so a leading space is optional.
    ''' </summary>
    Private Sub OnClickAvisos(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos("WHERE bAvisos = 1 ")
    End Sub
    Private Sub OnClickPresu(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bPresuConfirmados = 1 ")
    End Sub
    Private Sub OnClickOrdenLeidaTotal(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        ' Fully read load orders: pending exit with bLeidos set.
        CargarAvisos(" WHERE bSalidasPend = 1 AND bLeidos = 1 ")
    End Sub
    Private Sub OnClickOrdenLeidaParcial(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        ' Partly read orders use bFaltanLeer alone, with no bSalidasPend condition.
        CargarAvisos(" WHERE bFaltanLeer = 1 ")
    End Sub
    Private Sub OnClickOrdenSinLeer(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        ' Unread orders: pending exit with neither bLeidos nor bFaltanLeer set, so with the two
        ' filters above the three states do not overlap.
        CargarAvisos(" WHERE bSalidasPend = 1 AND bLeidos = 0 AND bFaltanLeer = 0 ")
    End Sub
    Private Sub OnClickDevol(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bDevolPend = 1 ")
    End Sub
    Private Sub OnClickEntregas(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bEntregasPend = 1 ")
    End Sub
    Private Sub OnClickRecogidas(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bRecogidasPend = 1 ")
    End Sub
    Private Sub OnClickFechaDevol(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bFecDevRecoPend = 1 ")
    End Sub
    Private Sub OnClickFaltaStock(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bFaltaStock = 1 ")
    End Sub
    Private Sub OnClickCargarTodo(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        ' An empty filter lists every notice.
        CargarAvisos("")
    End Sub

    ''' <summary>
    ''' lblInfoAvisos has its own handler outside lblInfo_Click's Handles list, but uses the same
    ''' filter as its dictionary entry.
    ''' </summary>
    Private Sub lblInfoAvisos_Click(sender As Object, e As EventArgs) Handles lblInfoAvisos.Click
        CargarAvisos("WHERE bAvisos = 1 ")
    End Sub

    ' Filtro (WHERE con su palabra clave) de la lista de avisos que se muestra; vacío muestra todos.
    Private sFiltroAvisos As String = ""

    ''' <summary>
    ''' Prepares the form and the grid's search control and starts the refresh timer. Data is not
    ''' loaded here; the Activated handler loads it with the still-empty filter, listing all
    ''' notices.
    ''' </summary>
    Private Sub frmAvisosAlquilerNEW_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(grdEventos, grdEventosView, Me.Name, SearchControl1, False)
        bPrimeraCarga = True
        Timer1.Start()
    End Sub

    Private Sub frmAvisosAlquilerNEW_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' While bNoActivatedForm is True, coming back to the form leaves the list and counters as
        ' they are.
        If bNoActivatedForm Then Exit Sub
        CargarAvisos(sFiltroAvisos)
    End Sub

    ' Cada minuto se vuelven a leer los avisos con el filtro en uso.
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The reload happens on the 60th tick: ticks 1 to 59 return early, tick 60 resets the
        ' count and reloads, so the one-minute period holds only for a one-second Timer1 interval.
        nSegundos += 1
        If nSegundos < 60 Then Exit Sub
        nSegundos = 0
        CargarAvisos(sFiltroAvisos)
    End Sub

    ' Filtro de cada contador del panel, el mismo que usa su OnClick.
    Private Function FiltrosAvisos() As Dictionary(Of DevExpress.XtraEditors.LabelControl, String)
        ' Builds a new dictionary on each call, keyed by the label control. lblInfo_Click indexes
        ' it with the sender, so any label added to that Handles list also needs an entry here, or
        ' the lookup throws KeyNotFoundException.
        Return New Dictionary(Of DevExpress.XtraEditors.LabelControl, String) From {
            {lblInfoAvisos, "WHERE bAvisos = 1 "}, {lblInfoPresu, " WHERE bPresuConfirmados = 1 "},
            {lblInfoOrdenCargaLeidaTotal, " WHERE bSalidasPend = 1 AND bLeidos = 1 "}, {lblInfoOrdenCargaLeidaParcial, " WHERE bFaltanLeer = 1 "},
            {lblInfoOrdenCargaSinLeer, " WHERE bSalidasPend = 1 AND bLeidos = 0 AND bFaltanLeer = 0 "}, {lblInfoDevoluciones, " WHERE bDevolPend = 1 "},
            {lblInfoEntregas, " WHERE bEntregasPend = 1 "}, {lblInfoRecogidas, " WHERE bRecogidasPend = 1 "},
            {lblInfoFechaDevol, " WHERE bFecDevRecoPend = 1 "}, {lblInfoFaltaStock, " WHERE bFaltaStock = 1 "}, {lblInfoCargarTodo, ""}}
    End Function

    ' Carga en la rejilla los avisos que cumplen sFiltro y pone en cada contador su número de avisos.
    Private Sub CargarAvisos(ByVal sFiltro As String)
        ' The filter is stored first because the Activated, timer and reset refreshes reuse it,
        ' and CargarCalendario reads it for its own query.
        sFiltroAvisos = sFiltro
        ' The filter is appended as raw SQL text, so it must be empty or a complete WHERE clause.
        grdEventos.DataSource = objFunciones.LlenarDataTable("SELECT * FROM AvisosAlquiler " & sFiltro & " ORDER BY fFecha")
        For Each kv In FiltrosAvisos()
            ' Each counter runs its own COUNT over the whole table, independent of the list
            ' filter: 11 labels plus the grid query make 12 queries per refresh.
            kv.Key.Text = objFunciones.LlenarDataTable("SELECT COUNT(*) FROM AvisosAlquiler " & kv.Value).Rows(0)(0).ToString()
        Next
        lblInfo.Text = grdEventosView.RowCount & " Avisos"
        bPrimeraCarga = False
        ' The calendar is reloaded only while its page is showing, so it follows the same filter
        ' as the list.
        If NavigationFrame1.SelectedPage Is NavigationPage2 Then CargarCalendario()
    End Sub

    Private Sub lblInfo_Click(sender As Object, e As EventArgs) Handles lblInfoPresu.Click, lblInfoOrdenCargaLeidaTotal.Click, lblInfoOrdenCargaLeidaParcial.Click, lblInfoOrdenCargaSinLeer.Click, lblInfoDevoluciones.Click, lblInfoEntregas.Click, lblInfoRecogidas.Click, lblInfoFechaDevol.Click, lblInfoFaltaStock.Click, lblInfoCargarTodo.Click
        ' One handler for all counters except lblInfoAvisos: the clicked label picks its filter
        ' from FiltrosAvisos.
        CargarAvisos(FiltrosAvisos()(DirectCast(sender, DevExpress.XtraEditors.LabelControl)))
    End Sub

    ' Colores guardados en el aviso (nBackColor/nForeColor, 0 = sin color).
    Private Sub OnTileViewItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs)
        ' Missing colour values become 0 and leave the tile's default appearance. Any other value
        ' is a packed ARGB integer; for example, -65536 (FFFF0000 hex) gives opaque red, while a
        ' value with a zero alpha byte would draw transparent.
        Dim nFondo As Integer = objFunciones.QuitarNuloN(grdEventosView.GetRowCellValue(e.RowHandle, "nBackColor"))
        Dim nTexto As Integer = objFunciones.QuitarNuloN(grdEventosView.GetRowCellValue(e.RowHandle, "nForeColor"))
        If nFondo <> 0 Then e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(nFondo)
        If nTexto <> 0 Then e.Item.AppearanceItem.Normal.ForeColor = Color.FromArgb(nTexto)
    End Sub

    Private Sub grdEventosView_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemClick
        ' Shows the notice's notes and text, and refreshes the article panel only while it is
        ' visible, saving a query when it is hidden.
        memNotas.EditValue = grdEventosView.GetFocusedRowCellValue("strNotas")
        memNotasInfo.EditValue = grdEventosView.GetFocusedRowCellValue("sTexto")
        If bcPanelArti.Checked Then CargarArticulos()
    End Sub

    Private Sub grdEventosView_MouseDown(sender As Object, e As MouseEventArgs) Handles grdEventosView.MouseDown
        ' A right click first moves focus to the tile under the cursor, so every menu action works
        ' on that tile; right clicks outside any tile show no menu.
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim hi = grdEventosView.CalcHitInfo(e.Location)
        If Not hi.InItem Then Exit Sub
        grdEventosView.FocusedRowHandle = hi.RowHandle
        PopupMenu1.ShowPopup(grdEventos.PointToScreen(e.Location))
    End Sub

    ' Formulario, tabla de líneas y campo del número del documento del aviso enfocado, según sus indicadores.
    Private Function DocumentoAviso(ByRef sTablaCon As String, ByRef sCampoDoc As String) As Form
        ' Flags are tested in a fixed order and the first match wins: deliveries, collections,
        ' returns, quotes, then pending or partly read orders. The ByRef outputs are set only on a
        ' match. On no match it returns Nothing and the outputs keep the caller's values. The
        ' forms returned are the project's default instances.
        Dim n As Integer = grdEventosView.FocusedRowHandle
        If grdEventosView.GetRowCellValue(n, "bEntregasPend") = True Then sTablaCon = "ConAlbProveedores" : sCampoDoc = "strNumAlbaran" : Return frmAlbaranesProve
        If grdEventosView.GetRowCellValue(n, "bRecogidasPend") = True Then sTablaCon = "ConPedProveedores" : sCampoDoc = "strNumPedido" : Return frmPedidosProve
        If grdEventosView.GetRowCellValue(n, "bDevolPend") = True Then sTablaCon = "ConAlbClientes" : sCampoDoc = "strNumAlbaran" : Return frmAlbaranesClientes
        If grdEventosView.GetRowCellValue(n, "bPresuConfirmados") = True Then sTablaCon = "ConPreClientes" : sCampoDoc = "strNumPresupuesto" : Return frmPresupuestosClientes
        If grdEventosView.GetRowCellValue(n, "bSalidasPend") = True OrElse grdEventosView.GetRowCellValue(n, "bFaltanLeer") = True Then sTablaCon = "ConPedClientes" : sCampoDoc = "strNumPedido" : Return frmPedidosClientes
        Return Nothing
    End Function

    ' Abre el documento del aviso enfocado (BarButtonItem2 lo llama con e = Nothing).
    Private Sub grdEventosView_ItemDoubleClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemDoubleClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetFocusedRowCellValue("strNumDocumento"))
        ' Literal arguments go to the ByRef parameters as temporaries, so the table and column
        ' outputs are simply discarded here.
        Dim frmDoc As Object = DocumentoAviso("", "")
        If sNumDoc = "" OrElse frmDoc Is Nothing Then Exit Sub
        ' The number goes into the shared sItemBuscarKeyDown before the form is shown and before
        ' CargarDocumento is called. The calls are late-bound because frmDoc is typed as Object.
        Funciones.clsFunciones.sItemBuscarKeyDown = sNumDoc
        frmDoc.MdiParent = frmPrincipal
        frmDoc.Show()
        frmDoc.CargarDocumento()
        frmDoc.Focus()
    End Sub

    ' Panel de artículos: líneas del documento del aviso enfocado.
    Private Sub CargarArticulos()
        Dim sTablaCon As String = "", sCampoDoc As String = ""
        ' The grid is cleared first, so a notice with no mapped document leaves the panel empty
        ' rather than showing the previous lines.
        grdAuxiliar.DataSource = Nothing
        If DocumentoAviso(sTablaCon, sCampoDoc) Is Nothing Then Exit Sub
        ' Table and column names come only from the fixed strings in DocumentoAviso; the document
        ' number goes in as the @sNumDoc parameter.
        Dim cmd As New System.Data.SqlClient.SqlCommand("SELECT strReferencia, strDescripcion, numCantidad, numServidas FROM " & sTablaCon & " WHERE " & sCampoDoc & "=@sNumDoc", Conexion)
        cmd.Parameters.AddWithValue("@sNumDoc", objFunciones.QuitarNulo(grdEventosView.GetFocusedRowCellValue("strNumDocumento")))
        Dim dt As New DataTable
        Using da As New System.Data.SqlClient.SqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        ' Columns are built once, on the first load, inside GridBand13. imgImagen is unbound and
        ' gets its value from CustomUnboundColumnData.
        If grdAuxiliarView.Columns.Count = 0 Then
            For Each sCampo In {"strReferencia", "strDescripcion", "numCantidad", "numServidas", "imgImagen"}
                Dim col = grdAuxiliarView.Columns.AddField(sCampo)
                col.OwnerBand = GridBand13
                col.Visible = True
                If sCampo = "imgImagen" Then col.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Next
        End If
        grdAuxiliar.DataSource = dt
        grdAuxiliar.Visible = True
    End Sub

    ' Marca de cada línea: completada si ya se sirvió toda la cantidad, pendiente si no.
    Private Sub grdAuxiliarView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdAuxiliarView.CustomUnboundColumnData
        ' Fills only reads of the image column. Worked examples: quantity 10 with 10 served shows
        ' Completado; quantity 10 with 4 served shows high; both null become 0, and 0 >= 0 shows
        ' Completado.
        If Not e.IsGetData OrElse e.Column.FieldName <> "imgImagen" Then Exit Sub
        Dim nCantidad As Double = objFunciones.QuitarNuloN(grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, "numCantidad"))
        Dim nServidas As Double = objFunciones.QuitarNuloN(grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, "numServidas"))
        e.Value = If(nServidas >= nCantidad, My.Resources.Completado, My.Resources.high)
    End Sub

    ' Abre la ficha del artículo de la línea.
    Private Sub grdAuxiliarView_DoubleClick(sender As Object, e As EventArgs) Handles grdAuxiliarView.DoubleClick
        ' Same hand-off as opening a document: the reference goes through sItemBuscarKeyDown
        ' before the article form loads; empty references are ignored.
        Dim sRef As String = objFunciones.QuitarNulo(grdAuxiliarView.GetFocusedRowCellValue("strReferencia"))
        If sRef = "" Then Exit Sub
        Funciones.clsFunciones.sItemBuscarKeyDown = sRef
        frmArticulos.MdiParent = frmPrincipal
        frmArticulos.Show()
        frmArticulos.CargarDocumento()
        frmArticulos.Focus()
    End Sub

    Private Sub bcPanelArti_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bcPanelArti.CheckedChanged
        ' Hiding the panel collapses the split to the list only; showing it loads the lines of the
        ' current tile at once, since the panel is not kept up to date while hidden.
        SplitContainerControl1.PanelVisibility = If(bcPanelArti.Checked, DevExpress.XtraEditors.SplitPanelVisibility.Both, DevExpress.XtraEditors.SplitPanelVisibility.Panel1)
        If bcPanelArti.Checked Then CargarArticulos()
    End Sub

    ' Una columna de avisos por día: los avisos se agrupan por su fecha.
    Private Sub bcUnaColumna_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bcUnaColumna.CheckedChanged
        ' Unticking clears the group column, returning the tiles to one ungrouped list.
        grdEventosView.ColumnSet.GroupColumn = If(bcUnaColumna.Checked, colFecha, Nothing)
    End Sub

    Private Sub bbReiniciar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbReiniciar.ItemClick
        ' The reset dialog is disposed when closed, and the list is then reloaded with the current
        ' filter, so any changes it made show up at once.
        Using frm As New frmIniciarAvisosAlquiler
            frm.ShowDialog()
        End Using
        CargarAvisos(sFiltroAvisos)
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Dim sNumPedido As String = objFunciones.QuitarNulo(grdEventosView.GetFocusedRowCellValue("strNumDocumento"))
        If sNumPedido = "" Then Exit Sub
        Dim frm As New frmVerOrdenCarga
        ' The column layout is created before the order data is loaded into the viewer.
        frm.CrearColumnas()
        frm.CargarControlOrden(sNumPedido, True)
        frm.ShowDialog()
    End Sub

    ' Alterna entre la lista de avisos y su vista de calendario.
    Private Sub cmdCalendario_Click(sender As Object, e As EventArgs) Handles cmdCalendario.Click
        ' Going back to the list only switches pages. Opening the calendar reloads its data, and
        ' CargarCalendario selects the page itself.
        If NavigationFrame1.SelectedPage Is NavigationPage2 Then
            NavigationFrame1.SelectedPage = NavigationPage1
            cmdCalendario.Text = "Mostrar Vista Calendario"
        Else
            CargarCalendario()
            cmdCalendario.Text = "Mostrar Vista Avisos"
        End If
    End Sub

    ' Los avisos de la lista en uso como citas de un día en el calendario.
    Private Sub CargarCalendario()
        With SchedulerStorage1.Appointments
            ' The custom colour mappings are added only when none exist, so repeated reloads do
            ' not register them twice.
            If .CustomFieldMappings.Count = 0 Then
                .CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("BackColor", "nBackColor"))
                .CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ForeColor", "nForeColor"))
            End If
            .Mappings.AppointmentId = "numID"
            .Mappings.Start = "fFecha"
            .Mappings.End = "fFechaFin"
            .Mappings.Subject = "strNombre"
            .Mappings.Description = "sTexto"
            ' Each notice becomes a one-day appointment: fFechaFin is fFecha plus one day, so a
            ' notice dated on the 10th ends on the 11th. The colour columns feed the custom fields
            ' read when appointments are drawn.
            .DataSource = objFunciones.LlenarDataTable("SELECT numID, fFecha, DATEADD(day, 1, fFecha) AS fFechaFin, strNombre, sTexto, nBackColor, nForeColor FROM AvisosAlquiler " & sFiltroAvisos)
            ' El calendario se abre en la fecha del primer aviso que la tiene.
            If .Items.Any(Function(a) a.Start > Date.MinValue) Then SchedulerControl1.Start = .Items.Where(Function(a) a.Start > Date.MinValue).Min(Function(a) a.Start)
        End With
        ' Selecting the page here means both the toggle button and CargarAvisos end with the
        ' calendar showing.
        NavigationFrame1.SelectedPage = NavigationPage2
    End Sub

    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(sender As Object, e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
        ' Same colour rule as the tiles: 0 or missing keeps the scheduler's default, and anything
        ' else is used as a packed ARGB value.
        Dim nFondo As Integer = objFunciones.QuitarNuloN(e.ViewInfo.Appointment.CustomFields("BackColor"))
        Dim nTexto As Integer = objFunciones.QuitarNuloN(e.ViewInfo.Appointment.CustomFields("ForeColor"))
        If nFondo <> 0 Then e.ViewInfo.Appearance.BackColor = Color.FromArgb(nFondo)
        If nTexto <> 0 Then e.ViewInfo.Appearance.ForeColor = Color.FromArgb(nTexto)
    End Sub

    Private Sub cmd31_Click(sender As Object, e As EventArgs) Handles cmd31.Click
        ' The four view buttons only change the scheduler's active view; the loaded appointments
        ' stay as they are.
        SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
    End Sub

    Private Sub cmdSiete_Click(sender As Object, e As EventArgs) Handles cmdSiete.Click
        SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.FullWeek
    End Sub

    Private Sub cmdAgenda_Click(sender As Object, e As EventArgs) Handles cmdAgenda.Click
        SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Agenda
    End Sub

    Private Sub cmdGant_Click(sender As Object, e As EventArgs) Handles cmdGant.Click
        SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Gantt
    End Sub

End Class
