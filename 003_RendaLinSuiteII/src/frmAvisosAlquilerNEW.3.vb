Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Changes the Windows default printer for the current user, so the change outlasts this
    ''' window. The ANSI entry point is used, so printer names outside the system code page may not
    ''' match.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" _
                    Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Starts an EAN load order for a pending outgoing order, or a receipt order for a pending
    ''' return. The two flags are checked separately, so a row with both set opens both dialogs in
    ''' turn.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Dim frmOrden As frmOrdenCargaEANSalida
        Dim sNumpedido As String

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            frmOrden = New frmOrdenCargaEANSalida
            sNumpedido = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
            ' The load order is created before the dialog opens, so the dialog finds it already in
            ' place.
            objOrdenCarga.CrearOrdenCargaEAN(sNumpedido)
            Dim sOrdenCarga As String = objFunciones.Vinculo("PedClientes", "strOrdenCarga", "strNumPedido", sNumpedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            ' An order not marked "Independiente" must always update its sales order, so the box
            ' is forced on and hidden to keep the user from clearing it.
            If sOrdenCarga <> "Independiente" Then
                frmOrden.chkActuPedido.Checked = True
                frmOrden.chkActuPedido.Visible = False
            End If
            frmOrden.txtNumPedido.Text = sNumpedido
            frmOrden.ShowDialog()
        End If
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            sNumpedido = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
            ' Only delivery notes with a linked order count. An empty result means no order was
            ' found, and nothing opens.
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
    ''' Points the default printer at the printer configured for the given document table before a
    ''' report is sent. An empty setting leaves the current default untouched. Any table not listed
    ''' uses the "other documents" printer.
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
    ''' Prints the focused document through the format set on its customer or supplier. Each flag is
    ''' checked on its own, so a row with several flags prints once per flag.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PreClientes", "numCdCliente", "strNumPresupuesto", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Dim sFormatoPedido As String = objFunciones.Vinculo("Clientes", "strFormatoPresu", "numCdCliente", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
            ' The printer must be switched before MuestraFormatos runs, or the report goes to
            ' whatever default was set before.
            Impresora("PreClientes")
            ' Apostrophes are doubled so a document number containing one stays inside the SQL
            ' literal.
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
            ' The document tables use the column numCdProvedor, while the supplier table key is
            ' numCdProveedor. Both spellings are kept as written.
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
    ''' Previews the focused document. Unlike printing, this never switches the default printer.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            Dim lCodCliente As Long = objFunciones.Vinculo("PreClientes", "numCdCliente", "strNumPresupuesto", sNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

            ' The flag is read as a number and converted to Boolean, so any non-zero value counts
            ' as a rental.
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
    ''' Opens the incidents for the focused document. If several flags are set, the last matching
    ''' block decides the type, so bEntregasPend takes priority.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
        Dim sTipoDoc As String
        Dim sMensaje As String
        Dim sSql As String
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            ' These upper-case type names are the keys used for incidents. They differ from the
            ' follow-up names in BarButtonItem1, so the two sets must not be merged.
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
        ' With no document number, nothing opens.
        If sNumDoc <> "" Then
            objAuxiliares.MostrarIncidenciasDoc(sNumDoc, sTipoDoc, sMensaje & " " & sNumDoc, "", False)
        End If
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' The double-click handler receives Nothing as its event arguments, so it must not read
        ' them.
        grdEventosView_ItemDoubleClick(grdEventos.MainView, Nothing)
    End Sub

    ''' <summary>
    ''' Works on gView rather than grdEventosView, so gView must be assigned to the grid's view
    ''' before this button is used.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim sNumDoc As String = objFunciones.QuitarNulo(gView.GetRowCellValue(gView.FocusedRowHandle, "strNumDocumento"))
        If sNumDoc = "" Then Exit Sub
        Dim sTipoDoc As String
        Dim sSql As String
        ' As with incidents, a later matching flag overwrites an earlier one, so only one document
        ' type is followed up.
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
        ' The alert is rebuilt and the edit logged only when the follow-up dialog reports changes.
        ' The alert is rebuilt before the log line is written.
        Select Case sTipoDoc
            Case "Presupuesto Venta"
                If frm.bHayCambios Then
                    ' Quotes get an extra check: the alert is refreshed only if the current user's
                    ' settings include quotes.
                    Dim bPresupuesto As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Boleano, "")

                    If bPresupuesto = True Then
                        objAvisosAlquiler.PresupuestosConfirmados(sNumDoc, False)
                        InsertarLineaControlAlquiler(sNumDoc, "Presupuesto Venta", objFunciones.Usuario, "EDITAR")
                    End If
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
    ''' Prints a customer delivery note using its customer's format, then clears the pending "print
    ''' delivery note" entries for that number.
    ''' </summary>
    Private Sub ImprimirAlbaran(sNumero As String)
        Dim sFormatoAlbaran As String
        Dim lCodCliente As Long
        Dim sCondicion As String
        lCodCliente = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumero, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        sFormatoAlbaran = objFunciones.Vinculo("Clientes", "strFormatoAlba", "numCdCliente", lCodCliente, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
        sCondicion = " WHERE AlbClientes.strNumAlbaran='" & Replace(sNumero, "'", "''") & "' "
        objInformes.MuestraFormatos(sFormatoAlbaran, "Albarán Clientes", sCondicion, True, sNumero)
        ' The deletion runs only after MuestraFormatos returns. If printing throws, the pending
        ' entry stays and the note is still listed for printing.
        objFunciones.ExecuteSql("DELETE FROM ControlAlquiler WHERE sAccion='IMPRIMIR ALBARÁN' AND sNumDocumento='" & Replace(sNumero, "'", "''") & "'")
    End Sub
    ''' <summary>
    ''' Each click handler passes a WHERE fragment, including its keyword, to CargarAvisos. An empty
    ''' string loads every alert.
    ''' </summary>
    Private Sub OnClickAvisos(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos("WHERE bAvisos = 1 ")
    End Sub
    Private Sub OnClickPresu(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bPresuConfirmados = 1 ")
    End Sub
    Private Sub OnClickOrdenLeidaTotal(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        ' Outgoing orders fall into three groups: fully read (bLeidos = 1), partly read
        ' (bFaltanLeer = 1), and unread (both 0). The unread filter must exclude both of the other
        ' groups.
        CargarAvisos(" WHERE bSalidasPend = 1 AND bLeidos = 1 ")
    End Sub
    Private Sub OnClickOrdenLeidaParcial(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        CargarAvisos(" WHERE bFaltanLeer = 1 ")
    End Sub
    Private Sub OnClickOrdenSinLeer(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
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
        CargarAvisos("")
    End Sub

    ''' <summary>
    ''' Uses the same filter as OnClickAvisos, so the label and the alerts link show the same list.
    ''' </summary>
    Private Sub lblInfoAvisos_Click(sender As Object, e As EventArgs) Handles lblInfoAvisos.Click
        CargarAvisos("WHERE bAvisos = 1 ")
    End Sub

End Class
