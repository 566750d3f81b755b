' Handles clicks and double-clicks on the CRM form's document grids: client quotes, orders,
' delivery notes and invoices, plus the same four kinds for suppliers. The RowCellClick handlers
' store the clicked column's name in the form field sCol, refill the detail grid through
' LlenaGridDetalles when chkDetalles is ticked, and caption lblInfodetalles with the document
' number. The DoubleClick handlers then branch on sCol. The colimgImpresionRec column opens a
' report preview through objInformes.VistaPrevia. On the client grids, the colimgGoogleDrive
' column confirms the action, looks up the client's print format and passes the document to
' ConvertirDocPdfGoogleDrive. For client orders, delivery notes and invoices, a row click also
' selects the matching PDF in CtlGoogleDrive1's file list when that name is listed.
Imports DevExpress.Data
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control CRM"

    ''' <summary>
    ''' Double-click on the client quotes grid; which action runs depends on sCol, the column name
    ''' stored by the last row-cell click, not on where the double-click landed. The sender is the
    ''' view named in Handles, so the TryCast yields that GridView.
    ''' </summary>
    Private Sub GridViewPreV_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPreV.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Only the confirmation answer No aborts; any other result from objMsgBoxVoz.Show goes on
        ' to the format lookup.
        If sCol = "colimgGoogleDrive" Then

            Dim MsgInfo As MsgBoxResult

            MsgInfo = objMsgBoxVoz.Show("Desea Convertir el Presupuesto Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPresupuesto") & " en Formato PDF y Subirlo al GoogleDrive?", False, True, False, "", "")

            If MsgInfo = MsgBoxResult.No Then
                'Comprobar si tiene el formato en la ficha del cliente
                Exit Sub
            End If

            ' Vinculo is queried with table Clientes, column strFormatoPresu and key numCdCliente
            ' taken from the focused row. Each document kind reads its own column: strFormatoPedi,
            ' strFormatoAlba and strFormatoFactu in the handlers below.
            Dim strRuta As String = objFunciones.Vinculo("Clientes", "strFormatoPresu", "numCdCliente", viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            ' An empty format stops the upload before the tab is switched, so nothing visible
            ' changes apart from the message.
            If strRuta = "" Then
                objMsgBoxVoz.Show("El Cliente no tiene un Formato de Impresión asignado en la Ficha de Cliente", False, False, False, "", "")
                Exit Sub
            End If

            ' Brings the pane's third page (index 2) forward and lets it repaint through DoEvents
            ' before the conversion call runs on the UI thread.
            Me.TabPane.SelectedPageIndex = 2
            Application.DoEvents()

            Dim strNumPresupuesto As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPresupuesto")
            Dim numCdCliente As Long = viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente")

            ' The third argument, "Presupuesto Cliente", follows the same wording as the file
            ' names the row-click handlers search for, such as "<number> - Pedido Cliente.pdf".
            ' The last two arguments name the source table and its key column.
            ConvertirDocPdfGoogleDrive(strNumPresupuesto, numCdCliente, "Presupuesto Cliente", strRuta, "Presupuesto de Ventas", "PreClientes", "strNumPresupuesto")

        End If

        ' The report name is the grid's Tag with every "Con" removed. For example, a Tag of
        ' "ConPreClientes" would give "PreClientes". The row's bolAlquiler value is passed through
        ' unchanged.
        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPresupuesto"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), "strNumPresupuesto",
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If

    End Sub

    ''' <summary>
    ''' Supplier quotes: only the preview branch exists here. The party key comes from the
    ''' numCdProvedor column, spelled as it stands, instead of numCdCliente.
    ''' </summary>
    Private Sub GridViewPreC_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPreC.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPresupuesto"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdProvedor"), "strNumPresupuesto", viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If

    End Sub

    ''' <summary>
    ''' Row-cell click on the client orders grid. It records the column for the following
    ''' double-click and syncs the details panel. It then tries to highlight this order's PDF in the
    ''' Google Drive file list.
    ''' </summary>
    Private Sub GridViewPedV_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewPedV.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Details are rebuilt only while chkDetalles is checked. The label below is updated either
        ' way, so it can name a document whose lines are not shown.
        If chkDetalles.Checked Then
            LlenaGridDetalles("strNumPedido", "ConPedClientes", "numPrecio", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en el Pedido Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido")

        ' Set after the detail refresh; GridViewPedV_DoubleClick reads this value to choose
        ' between upload and preview.
        sCol = e.Column.Name

        Dim nPos As Integer
        Dim existeDoc As Boolean

        ' The expected file name is the order number plus a fixed suffix. For example, order 123
        ' gives "123 - Pedido Cliente.pdf". The match below is an exact string comparison against
        ' each list item's ToString.
        Dim strRuta As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido") & " - Pedido Cliente.pdf"

        Try
            ' Each index is selected in turn, so the list's selection moves as it scans. On a
            ' match the loop stops with that file left selected. With an empty list the loop body
            ' never runs.
            For nPos = 0 To CtlGoogleDrive1.FilesListBox.Items.Count - 1
                CtlGoogleDrive1.FilesListBox.SelectedIndex = nPos
                If strRuta = CtlGoogleDrive1.FilesListBox.SelectedItem.ToString Then
                    Application.DoEvents()
                    existeDoc = True
                    Exit For
                End If
            Next
            ' With no match the selection is cleared, so no file from the previous row stays
            ' highlighted. Any exception during the scan is caught and discarded, leaving whatever
            ' selection was reached.
            If existeDoc = False Then
                CtlGoogleDrive1.FilesListBox.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same flow as GridViewPreV_DoubleClick, but for client orders. It reads strNumPedido and the
    ''' client's strFormatoPedi, and uploads with the label "Pedido Cliente".
    ''' </summary>
    Private Sub GridViewPedV_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPedV.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If sCol = "colimgGoogleDrive" Then

            Dim MsgInfo As MsgBoxResult

            MsgInfo = objMsgBoxVoz.Show("Desea Convertir el Pedido Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido") & " en Formato PDF y Subirlo al GoogleDrive?", False, True, False, "", "")

            If MsgInfo = MsgBoxResult.No Then
                'Comprobar si tiene el formato en la ficha del cliente
                Exit Sub
            End If

            Dim strRuta As String = objFunciones.Vinculo("Clientes", "strFormatoPedi", "numCdCliente", viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            If strRuta = "" Then
                objMsgBoxVoz.Show("El Cliente no tiene un Formato de Impresión asignado en la Ficha de Cliente", False, False, False, "", "")
                Exit Sub
            End If

            Me.TabPane.SelectedPageIndex = 2
            Application.DoEvents()

            Dim strNumPedido As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido")
            Dim numCdCliente As Long = viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente")

            ' "Pedido Cliente" here and " - Pedido Cliente.pdf" in GridViewPedV_RowCellClick share
            ' the same wording, and the row-click lookup depends on that text.
            ConvertirDocPdfGoogleDrive(strNumPedido, numCdCliente, "Pedido Cliente", strRuta, "Pedido de Ventas", "PedClientes", "strNumPedido")

        End If

        ' Preview keyed by strNumPedido. The report name is the view's Tag with "Con" stripped.
        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), "strNumPedido",
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If

    End Sub

    ''' <summary>
    ''' Delivery-note version of the orders row click. It uses strNumAlbaran, the ConAlbClientes
    ''' detail source and the "Albarán Cliente" file suffix.
    ''' </summary>
    Private Sub GridViewAlbV_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewAlbV.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If chkDetalles.Checked Then
            LlenaGridDetalles("strNumAlbaran", "ConAlbClientes", "numPrecio", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en el Albarán Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran")

        sCol = e.Column.Name

        Dim nPos As Integer
        Dim existeDoc As Boolean

        ' For example, delivery note 45 gives "45 - Albarán Cliente.pdf". The accented á must
        ' match the list item exactly for the file to be found.
        Dim strRuta As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran") & " - Albarán Cliente.pdf"

        Try
            For nPos = 0 To CtlGoogleDrive1.FilesListBox.Items.Count - 1
                CtlGoogleDrive1.FilesListBox.SelectedIndex = nPos
                If strRuta = CtlGoogleDrive1.FilesListBox.SelectedItem.ToString Then
                    Application.DoEvents()
                    existeDoc = True
                    Exit For
                End If
            Next
            If existeDoc = False Then
                CtlGoogleDrive1.FilesListBox.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Delivery-note double-click. The format column is strFormatoAlba, and the upload label
    ''' "Albarán Cliente" matches the suffix searched in GridViewAlbV_RowCellClick.
    ''' </summary>
    Private Sub GridViewAlbV_DoubleClick(sender As Object, e As EventArgs) Handles GridViewAlbV.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If sCol = "colimgGoogleDrive" Then

            Dim MsgInfo As MsgBoxResult

            MsgInfo = objMsgBoxVoz.Show("Desea Convertir el Albarán Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran") & " en Formato PDF y Subirlo al GoogleDrive?", False, True, False, "", "")

            If MsgInfo = MsgBoxResult.No Then
                'Comprobar si tiene el formato en la ficha del cliente
                Exit Sub
            End If

            ' Only an empty string counts as a missing format. Any non-empty value is passed to
            ' ConvertirDocPdfGoogleDrive as the format path.
            Dim strRuta As String = objFunciones.Vinculo("Clientes", "strFormatoAlba", "numCdCliente", viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            If strRuta = "" Then
                objMsgBoxVoz.Show("El Cliente no tiene un Formato de Impresión asignado en la Ficha de Cliente", False, False, False, "", "")
                Exit Sub
            End If

            Me.TabPane.SelectedPageIndex = 2
            Application.DoEvents()

            Dim strNumAlbaran As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran")
            Dim numCdCliente As Long = viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente")

            ConvertirDocPdfGoogleDrive(strNumAlbaran, numCdCliente, "Albarán Cliente", strRuta, "Albarán de Ventas", "AlbClientes", "strNumAlbaran")

        End If

        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), "strNumAlbaran",
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If

    End Sub

    ''' <summary>
    ''' Invoice version of the client row click. Client detail grids show the numPrecio column,
    ''' while the supplier handlers below use numCoste.
    ''' </summary>
    Private Sub GridViewFacV_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewFacV.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If chkDetalles.Checked Then
            LlenaGridDetalles("strNumFactura", "ConFacClientes", "numPrecio", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en la Factura Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura")

        sCol = e.Column.Name

        Dim nPos As Integer
        Dim existeDoc As Boolean

        ' For example, invoice 7 gives "7 - Factura Cliente.pdf", the same suffix wording that
        ' GridViewFacV_DoubleClick passes to the upload.
        Dim strRuta As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura") & " - Factura Cliente.pdf"

        Try
            For nPos = 0 To CtlGoogleDrive1.FilesListBox.Items.Count - 1
                CtlGoogleDrive1.FilesListBox.SelectedIndex = nPos
                If strRuta = CtlGoogleDrive1.FilesListBox.SelectedItem.ToString Then
                    Application.DoEvents()
                    existeDoc = True
                    Exit For
                End If
            Next
            If existeDoc = False Then
                CtlGoogleDrive1.FilesListBox.SelectedIndex = -1
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Invoice double-click. It uses strNumFactura, the client's strFormatoFactu and the label
    ''' "Factura Cliente". When sCol is neither column name, nothing happens.
    ''' </summary>
    Private Sub GridViewFacV_DoubleClick(sender As Object, e As EventArgs) Handles GridViewFacV.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If sCol = "colimgGoogleDrive" Then

            Dim MsgInfo As MsgBoxResult

            MsgInfo = objMsgBoxVoz.Show("Desea Convertir la Factura Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura") & " en Formato PDF y Subirlo al GoogleDrive?", False, True, False, "", "")

            If MsgInfo = MsgBoxResult.No Then
                'Comprobar si tiene el formato en la ficha del cliente
                Exit Sub
            End If

            Dim strRuta As String = objFunciones.Vinculo("Clientes", "strFormatoFactu", "numCdCliente", viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            If strRuta = "" Then
                objMsgBoxVoz.Show("El Cliente no tiene un Formato de Impresión asignado en la Ficha de Cliente", False, False, False, "", "")
                Exit Sub
            End If

            Me.TabPane.SelectedPageIndex = 2
            Application.DoEvents()

            Dim strNumFactura As String = viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura")
            Dim numCdCliente As Long = viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente")

            ConvertirDocPdfGoogleDrive(strNumFactura, numCdCliente, "Factura Cliente", strRuta, "Factura de Ventas", "FacClientes", "strNumFactura")

        End If

        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdCliente"), "strNumFactura",
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If

    End Sub

#End Region

#Region "Control Proveedores"

    ''' <summary>
    ''' Supplier row clicks set sCol before refreshing details. They do no Google Drive lookup, and
    ''' the caption ends with "(PROVEEDOR)" to tell it apart from the client captions.
    ''' </summary>
    Private Sub GridViewPreC_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewPreC.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        sCol = e.Column.Name
        If chkDetalles.Checked Then
            ' Supplier details come from the ConPreProveedores source with numCoste as the amount
            ' column, where the client grids use numPrecio.
            LlenaGridDetalles("strNumPresupuesto", "ConPreProveedores", "numCoste", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPresupuesto"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en el Presupuesto Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPresupuesto") & "     (PROVEEDOR)"
    End Sub

    ''' <summary>
    ''' Supplier orders: same pattern as the supplier quotes row click, with strNumPedido and
    ''' ConPedProveedores.
    ''' </summary>
    Private Sub GridViewPedC_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewPedC.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        sCol = e.Column.Name
        If chkDetalles.Checked Then
            LlenaGridDetalles("strNumPedido", "ConPedProveedores", "numCoste", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en el Pedido Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido") & "     (PROVEEDOR)"
    End Sub

    ''' <summary>
    ''' Supplier orders offer only the preview branch. A double-click after clicking
    ''' colimgGoogleDrive does nothing here.
    ''' </summary>
    Private Sub GridViewPedC_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPedC.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumPedido"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdProvedor"), "strNumPedido", viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If
    End Sub
    ''' <summary>
    ''' Supplier delivery notes row click, keyed by strNumAlbaran with ConAlbProveedores details.
    ''' </summary>
    Private Sub GridViewAlbC_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewAlbC.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        sCol = e.Column.Name
        If chkDetalles.Checked Then
            LlenaGridDetalles("strNumAlbaran", "ConAlbProveedores", "numCoste", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en el Albarán Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran") & "     (PROVEEDOR)"
    End Sub

    ''' <summary>
    ''' Preview for supplier delivery notes. The party key is taken from numCdProvedor.
    ''' </summary>
    Private Sub GridViewAlbC_DoubleClick(sender As Object, e As EventArgs) Handles GridViewAlbC.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumAlbaran"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdProvedor"), "strNumAlbaran", viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If
    End Sub

    ''' <summary>
    ''' Supplier invoices row click, keyed by strNumFactura with ConFacProveedores details priced by
    ''' numCoste.
    ''' </summary>
    Private Sub GridViewFacC_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridViewFacC.RowCellClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        sCol = e.Column.Name
        If chkDetalles.Checked Then
            LlenaGridDetalles("strNumFactura", "ConFacProveedores", "numCoste", viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura"))
        End If
        lblInfodetalles.Text = "Articulos Incluídos en la Factura Nº " & viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura") & "     (PROVEEDOR)"
    End Sub
    ''' <summary>
    ''' Preview for supplier invoices. As with the other supplier grids, it acts only when the last
    ''' clicked column was colimgImpresionRec.
    ''' </summary>
    Private Sub GridViewFacC_DoubleClick(sender As Object, e As EventArgs) Handles GridViewFacC.DoubleClick
        Dim viewa As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If sCol = "colimgImpresionRec" Then
            objInformes.VistaPrevia(Replace(viewa.Tag, "Con", ""), viewa.GetRowCellValue(viewa.FocusedRowHandle, "strNumFactura"),
                                    viewa.GetRowCellValue(viewa.FocusedRowHandle, "numCdProvedor"), "strNumFactura", viewa.GetRowCellValue(viewa.FocusedRowHandle, "bolAlquiler"), "", False)
        End If
    End Sub

#End Region

End Class
