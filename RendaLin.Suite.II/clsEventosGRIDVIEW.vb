' Attaches shared behaviour to a DevExpress GridView. The constructor stores the view, gives its
' GridControl a private ToolTipController, switches the column filter popup to Classic and
' subscribes the handlers below to the view and controller events. The grid asks for cell styling,
' header painting and unbound image values one cell at a time, and each handler picks its rule by
' column FieldName. The tooltip handler looks up an article image for the image columns.
' Double-click works from the focused column's FieldName and view.Tag, passing the cell value to
' other forms through the shared clsFunciones.sItemBuscarKeyDown before opening them.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Public Class clsEventosGRIDVIEW
    ''' <summary>
    ''' The grid view whose events are handled. The tooltip and header handlers use this field to
    ''' reach the GridControl and the view's Editable option, while the other handlers work from
    ''' their sender.
    ''' </summary>
    Dim _View As GridView
    ''' <summary>
    ''' Set from the optional constructor argument, which is False when omitted.
    ''' </summary>
    Dim bolNoColorearGrupo As Boolean
    ''' <summary>
    ''' Created with the instance and installed on the GridControl in New; the content of each
    ''' tooltip is built in its GetActiveObjectInfo event.
    ''' </summary>
    Dim tooltipGrid As New ToolTipController()

    ''' <summary>
    ''' Assigning GridControl.ToolTipController replaces whichever controller the grid had before,
    ''' so tooltips for the whole GridControl, not only this view, come from tooltipGrid. Creating a
    ''' second instance for the same view subscribes a second set of these handlers.
    ''' </summary>
    Public Sub New(ByVal view As GridView, Optional ByVal bNoColorearGrupo As Boolean = False)
        ' Initialize 
        bolNoColorearGrupo = bNoColorearGrupo
        _View = view

        ' Attach a ToolTipController object to the GridControl
        view.GridControl.ToolTipController = tooltipGrid

        'PopUp filtar
        _View.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic

        'Disparador Formato de Colores
        AddHandler _View.RowCellStyle, AddressOf View_RowCellStyle
        AddHandler _View.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        AddHandler _View.CustomDrawFooterCell, AddressOf view_CustomDrawFooterCell
        AddHandler _View.CustomDrawGroupRow, AddressOf View_CustomDrawGroupRow
        AddHandler _View.CustomDrawRowFooterCell, AddressOf view_CustomDrawRowFooterCell
        AddHandler _View.DoubleClick, AddressOf view_DoubleClick
        AddHandler _View.CustomDrawColumnHeader, AddressOf OnCustomDrawColumnHeader
        ' Subscribe to the ToolTipController's GetActiveObjectInfo event
        AddHandler tooltipGrid.GetActiveObjectInfo, AddressOf toolTipController_GetActiveObjectInfo

    End Sub

    ''' <summary>
    ''' Runs whenever the controller asks what is under the mouse. Only row cells of imgImagenes or
    ''' imgToolTip get real content: an image looked up by the row's strReferencia, plus either the
    ''' row's strDescripcion or a fixed text when no image comes back. Because e.Info is set in
    ''' Finally, every exit inside the Try hands the controller whatever info holds at that point.
    ''' This includes the early Return when no GridView is under the mouse, and Nothing there means
    ''' no tooltip.
    ''' </summary>
    Private Sub toolTipController_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)

        ' Check whether the mouse is hovering over the target base view's grid control
        If e.SelectedControl IsNot _View.GridControl Then Return

        Dim info As ToolTipControlInfo = Nothing

        Dim superTip1 As New SuperToolTip()

        ' Retrieve the view displayed by the target grid control and cast it to the GridView type
        Try
            ' GetViewAt returns whichever view is under the mouse, which in a master-detail grid
            ' may be a detail view, so the hit test below runs on that view rather than on _View.
            Dim view1 As GridView = TryCast(_View.GridControl.GetViewAt(e.ControlMousePosition), GridView)
            If view1 Is Nothing Then Return
            ' Retrieve information about the current cell and create a tooltip based on it
            Dim hi As GridHitInfo = view1.CalcHitInfo(e.ControlMousePosition)
            Dim col As GridColumn = hi.Column

            ' The product image is fetched only when the hit is on a row cell and the
            ' column is one of the two image columns.
            If hi.HitTest = GridHitTest.RowCell Then
                If (col.FieldName = "imgImagenes" Or col.FieldName = "imgToolTip") Then
                    ' The object key joins the text RowIndicator with the row handle, e.g.
                    ' RowIndicator7 for handle 7, so each row gives a different key and the
                    ' controller treats a move to another row as a new object.
                    info = New ToolTipControlInfo(GridHitTest.RowIndicator.ToString + hi.RowHandle.ToString(), "Row Handle: " + hi.RowHandle.ToString())

                    ' Create a tooltip with custom content, icon, and ribbon header style
                    Dim superTip2 As New ToolTipTitleItem()

                    Dim strReferencia As String = TryCast(view1.GetRowCellValue(hi.RowHandle, "strReferencia"), String)
                    Dim strDescripcion As String = TryCast(view1.GetRowCellValue(hi.RowHandle, "strDescripcion"), String)

                    Dim image As System.Drawing.Image = Nothing

                    ' Called with the row's strReferencia and the ImagenBinario type. Whatever it
                    ' returns is used directly as the tooltip image, and Nothing selects the
                    ' fallback text below.
                    image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", strReferencia, NumTipoDato.TextoEntrecomillas, NumTipoDato.ImagenBinario, "")

                    Dim toolTipItem1 As New ToolTipItem
                    toolTipItem1.Image = image

                    ' Assign the superTip to the tooltip control info's SuperTip property.
                    superTip1.Items.Add(toolTipItem1)

                    ' The image item is added first in both cases, so the text follows it; with no
                    ' image that item is still added but carries no picture.
                    If image IsNot Nothing Then
                        superTip1.Items.Add(strDescripcion)
                    Else
                        superTip1.Items.Add("Referencia Sin Imagen")
                    End If
                End If
            End If


            ' An info object is built here only when none was set above; superTip1 has items
            ' only when the row-cell branch ran, otherwise it is empty.
            If info Is Nothing Then info = New ToolTipControlInfo(hi.HitTest, "")
            'Assign the superTip to the tooltip control info's SuperTip property.
            info.SuperTip = superTip1

            ' Supply the tooltip with information about the object beneath the mouse
        Finally
            e.Info = info
        End Try

    End Sub
    ''' <summary>
    ''' Paints headers by hand in two passes. An editable column (its AllowEdit and the view's
    ''' Editable both True) gets a gold one-pixel border and a gradient fill. Otherwise only the
    ''' header colours are adjusted for the Calmness and Sharpness palettes, and default painting
    ''' stays in place. Columns whose FieldName is in the key list are then painted again with a
    ''' light-green border, so a column that is both editable and listed ends with the green border
    ''' on top.
    ''' </summary>
    Private Sub OnCustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs)
        ' Header parts with no column keep default painting.
        If e.Column Is Nothing Then Return

        If e.Column.OptionsColumn.AllowEdit And _View.OptionsBehavior.Editable Then
            ' These assignments change the column's own AppearanceHeader, so the transparent
            ' colours stay for later paints, not just this one.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
            e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
            Dim rect As Rectangle = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim br As Brush = e.Cache.GetGradientBrush(rect, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' The border is drawn on the full bounds and the fill goes into a rectangle shrunk by
            ' one pixel on each side, so the fill does not cover the border.
            rect.Inflate(-1, -1)
            e.Graphics.FillRectangle(br, rect)
            ' With e.Handled set the grid draws nothing itself, so the caption and the inner
            ' elements, such as sort and filter glyphs, are drawn here or they would not appear.
            e.Appearance.DrawString(e.Cache, CType(e.Info, HeaderObjectInfoArgs).Caption, CType(e.Info, HeaderObjectInfoArgs).CaptionRect)
            For Each v As DrawElementInfo In CType(e.Info, HeaderObjectInfoArgs).InnerElements
                If v.Visible Then
                    ObjectPainter.DrawObject(e.Cache, v.ElementPainter, v.ElementInfo)
                End If
            Next

            e.Handled = True

        Else
            ' For read-only views the header colours are cleared only under the Calmness palette.
            If Not _View.OptionsBehavior.Editable Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
            End If
            ' Under Sharpness the colours are cleared for every header that reaches this branch,
            ' whether the view is editable or not.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.Transparent
                e.Column.AppearanceHeader.BackColor2 = Color.Transparent
            End If
        End If


        Select Case e.Column.FieldName
            ' For these key columns the gradient uses whatever colours the appearance holds at
            ' this point, which may be the transparent ones set above; Handled is set even when
            ' the first pass did not run.
            Case "strNumPresupuesto", "strNumPedido", "strNumAlbaran", "sNumPresupuesto", "sNumPedido", "sNumAlbaran", "strNumFactura", "strReferencia", "numCdCliente", "numCdProveedor", "numCdProvedor", "strNumDocumento", "strLote", "strNomOperario", "strNumAlbaranVarios", "sDOCUMENTO", "strNumOrden", "numCdOperario", "strNumHojaRuta"
                e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
                Dim rect As Rectangle = e.Bounds
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                Dim br As Brush = e.Cache.GetGradientBrush(rect, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                rect.Inflate(-1, -1)
                e.Graphics.FillRectangle(br, rect)
                e.Appearance.DrawString(e.Cache, CType(e.Info, HeaderObjectInfoArgs).Caption, CType(e.Info, HeaderObjectInfoArgs).CaptionRect)
                For Each v As DrawElementInfo In CType(e.Info, HeaderObjectInfoArgs).InnerElements
                    If v.Visible Then
                        ObjectPainter.DrawObject(e.Cache, v.ElementPainter, v.ElementInfo)
                    End If
                Next
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Acts only when the view is the focused one, and works from the focused column, not from the
    ''' cell under the mouse. Most branches store the focused row's value for that column in
    ''' clsFunciones.sItemBuscarKeyDown and then open or load a form. view.Tag chooses which of two
    ''' forms is opened, e.g. frmPresupuestosClientes or frmPresupuestosProve.
    ''' </summary>
    Private Sub view_DoubleClick(sender As Object, e As System.EventArgs)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim gridControl = view.GridControl
        If view.IsFocusedView Then

            Select Case view.FocusedColumn.FieldName
                Case "strNumOrden"
                    ' The Boolean from GetOpenFormTitles chooses between reusing frmSAT as it
                    ' stands and first showing it as an MDI child of frmPrincipal. A reused form
                    ' loads the document only when its bar is in CONSULTAS mode, so a form in
                    ' another mode keeps its current document.
                    Dim bolresul As Boolean = modAbrirForms.GetOpenFormTitles("ORDENES DE REPARACIÓN")

                    If bolresul = True Then
                        If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                            objMsgBoxVoz.Show("No se puede Consultar el Documento" & vbCrLf & "Hay uno en MODO " & frmSAT.CtlBarraMto.ModoBarra, False, False, False, "", "")
                            Exit Sub
                        Else
                            ' Both branches set the key before CargarDocumento runs and then
                            ' switch NavigationMAIN to page index 1.
                            clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                            frmSAT.CargarDocumento()
                            frmSAT.NavigationMAIN.SelectedPageIndex = 1
                            frmSAT.Focus()
                        End If
                    Else
                        frmSAT.MdiParent = frmPrincipal
                        frmSAT.Show()
                        clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                        frmSAT.CargarDocumento()
                        frmSAT.NavigationMAIN.SelectedPageIndex = 1
                        frmSAT.Focus()
                    End If

                Case "strNumDocumento"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumDocumento")
                    ' strTipoMov chooses the form. A value outside the four listed opens nothing,
                    ' and the key set just above is cleared at the end.
                    Dim strTipoDoc As Object = view.GetRowCellValue(view.FocusedRowHandle, "strTipoMov")

                    Select Case strTipoDoc
                        Case "Alb Venta"
                            AbrirAlbaranVenta(frmAlbaranesClientes, True)
                        Case "Fac Venta"
                            AbrirFacturaVenta(frmFacturasClientes, True)
                        Case "Alb Compra"
                            AbrirAlbaranCompra(frmAlbaranesProve, True)
                        Case "Fac Compra"
                            AbrirFacturaCompra(frmFacturasProve, True)
                    End Select

                Case "strNumPresupuesto"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto")
                    ' The tags PreClientes, ConPreClientes and CRM_Presupuestos open the Clientes
                    ' form; any other tag opens the Prove form.
                    If view.Tag = "PreClientes" Or view.Tag = "ConPreClientes" Or view.Tag = "CRM_Presupuestos" Then
                        AbrirPresupuestoVenta(frmPresupuestosClientes, True)
                    Else
                        AbrirPresupuestoCompra(frmPresupuestosProve, True)
                    End If

                Case "sNumPresupuesto"
                    ' A DBNull value ends the handler here, before the key is set, so nothing is
                    ' opened.
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto")) Then Exit Sub

                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto")
                    If view.Tag = "PedClientes" Or view.Tag = "ConPedClientes" Then
                        AbrirPresupuestoVenta(frmPresupuestosClientes, True)
                    Else
                        AbrirPresupuestoCompra(frmPresupuestosProve, True)
                    End If

                Case "strNumPedido"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido")
                    If view.Tag = "PedClientes" Or view.Tag = "OrdenesCargaEAN_Historico" Or view.Tag = "OrdenesCargaEAN" Then
                        AbrirPedidoVenta(frmPedidosClientes, True)
                    Else
                        AbrirPedidoCompra(frmPedidosProve, True)
                    End If

                Case "sNumPedido"
                    ' Same DBNull guard as sNumPresupuesto, with tags AlbClientes and
                    ' ConAlbClientes choosing the Clientes form.
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido")) Then Exit Sub

                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido")
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Then
                        AbrirPedidoVenta(frmPedidosClientes, True)
                    Else
                        AbrirPedidoCompra(frmPedidosProve, True)
                    End If

                Case "strNumAlbaranVarios"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaranVarios")
                    AbrirAlbaranVenta(frmAlbaranesClientes, True)

                Case "strNumAlbaran"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran")
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Or view.Tag = "ConAlbClientes_Pendientes_Dev" Then
                        AbrirAlbaranVenta(frmAlbaranesClientes, True)
                    Else
                        AbrirAlbaranCompra(frmAlbaranesProve, True)
                    End If

                Case "sNumAlbaran"
                    ' Same guard again; here FacClientes and ConFacClientes choose the Clientes
                    ' form.
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")) Then Exit Sub

                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")
                    If view.Tag = "FacClientes" Or view.Tag = "ConFacClientes" Then
                        AbrirAlbaranVenta(frmAlbaranesClientes, True)
                    Else
                        AbrirAlbaranCompra(frmAlbaranesProve, True)
                    End If

                Case "strNumFactura"
                    ' Values starting with AG or RN are refused with a message. For example, a
                    ' value beginning AG gives Left(..., 2) = "AG" and ends the handler before the
                    ' key is set.
                    If Microsoft.VisualBasic.Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "AG" Then
                        objMsgBoxVoz.Show("Los Recibos Agrupados NO pueden Seleccinar Facturas", False, False, False, "", "")
                        Exit Sub
                    ElseIf Microsoft.VisualBasic.Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "RN" Then
                        objMsgBoxVoz.Show("Los Recibos Creados Manualmente NO Tienen Facturas Asociadas", False, False, False, "", "")
                        Exit Sub
                    End If

                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura")
                    If view.Tag = "FacClientes" Or view.Tag = "VtosClientes" Or view.Tag = "ConFacClientes" Or view.Tag = "CajaCobros" Or view.Tag = "VtosAgruCli" Then
                        AbrirFacturaVenta(frmFacturasClientes, True)
                    Else
                        AbrirFacturaCompra(frmFacturasProve, True)
                    End If

                Case "imgVto"
                    ' Grids tagged CajaCobros or CajaPagos ignore double-clicks on this column.
                    If view.Tag = "CajaCobros" Or view.Tag = "CajaPagos" Then Exit Sub

                    ' There are three outcomes. A row with bolRemesado False and money in
                    ' numPendienteVto goes to frmGestionCajas.Auto. A row with bolRemesado False
                    ' and nothing pending either offers frmDevolRecibo (VtosClientes only) or
                    ' opens frmGestionCajas searched by receipt. A row with bolRemesado True opens
                    ' frmRemesasCli.
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolRemesado") = False Then
                        If view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto") <> 0 Then
                            frmGestionCajas.MdiParent = frmPrincipal
                            frmGestionCajas.Show()

                            If view.Tag = "VtosClientes" Then
                                ' The second argument is True only for grids tagged VtosClientes.
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), True, "")
                            Else
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), False, "")
                            End If
                        Else
                            If view.Tag = "VtosClientes" Then
                                ' Only this call's result is used: Yes leads to frmDevolRecibo,
                                ' and any other answer opens frmGestionCajas searched by the
                                ' receipt.
                                Dim resDevRec As Microsoft.VisualBasic.MsgBoxResult = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de este Recibo?", False, True, False, "", "")

                                If resDevRec = MsgBoxResult.Yes Then
                                    ' A row already flagged bolDevolucion is refused before
                                    ' frmDevolRecibo is touched.
                                    If DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("bolDevolucion") = True Then
                                        objMsgBoxVoz.Show("Este Recibo ya está devuelto, Consulte el Histórico de Devoluciones", False, False, False, "", "")
                                        Exit Sub
                                    Else

                                        ' The labels of frmDevolRecibo are filled from the focused
                                        ' row and from Vinculo lookups keyed by its strNumRecibo,
                                        ' numCdCliente and account IDs. The form is then shown
                                        ' modally, so the handler waits until it closes.
                                        frmDevolRecibo.lblInfoCli.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCliente") & " - " & DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strNombre")

                                        frmDevolRecibo.lblCdFormaPago.Text = CStr(objFunciones.Vinculo("VtosClientes", "numCdFormaPago", "strNumRecibo", DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.TextoEntrecomillas, NumTipoDato.TextoEntrecomillas, ""))

                                        ' This lookup uses the text just written to lblCdFormaPago
                                        ' as its key, so the line above must run first.
                                        frmDevolRecibo.lblInfoFormaPago.Text = CStr(objFunciones.Vinculo("FormasPago", "strNombre", "numCdFormaPago", frmDevolRecibo.lblCdFormaPago.Text, NumTipoDato.Numerico, NumTipoDato.TextoEntrecomillas, ""))
                                        frmDevolRecibo.lblInfoBanco.Text = CStr(objFunciones.Vinculo("BancosClientes", "strNomBan", "numID", DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.TextoEntrecomillas, ""))
                                        ' A second lookup on the same numID appends strIBAN, after
                                        ' a space, to the strNomBan already in the label.
                                        frmDevolRecibo.lblInfoBanco.Text = frmDevolRecibo.lblInfoBanco.Text & " " & objFunciones.Vinculo("BancosClientes", "strIBAN", "numID", DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.TextoEntrecomillas, "")

                                        frmDevolRecibo.lblRecibo.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strNumRecibo")
                                        frmDevolRecibo.lblCliente.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strNombre")
                                        frmDevolRecibo.lblCdCliente.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCliente")
                                        ' lblFactura gets the first 11 characters of strNumRecibo;
                                        ' a shorter value is taken whole.
                                        frmDevolRecibo.lblFactura.Text = Microsoft.VisualBasic.Left(DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strNumRecibo"), 11)
                                        frmDevolRecibo.lblCdCtaBanco.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCtaBancariaCli")
                                        ' Only the first 10 characters of the fecFechaFactura text
                                        ' returned by Vinculo are kept.
                                        frmDevolRecibo.lblFechaFactura.Text = Microsoft.VisualBasic.Left(objFunciones.Vinculo("VtosClientes", "fecFechaFactura", "strNumRecibo", DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.TextoEntrecomillas, NumTipoDato.TextoEntrecomillas, ""), 10)
                                        frmDevolRecibo.lblFechaVto.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("fecFechaVto")

                                        frmDevolRecibo.txtImporteVto.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numImporteVto")
                                        frmDevolRecibo.lblConcepto.Text = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("strConcepto")

                                        Dim strCtaContableCliente As String = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.TextoEntrecomillas, "")
                                        Dim strCtaContableRemesa As String = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme", "numID", DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.TextoEntrecomillas, "")

                                        frmDevolRecibo.lblCtaContableCliente.Text = strCtaContableCliente
                                        frmDevolRecibo.lblCtaContableRemesa.Text = strCtaContableRemesa

                                        ' EditValue is set after Text from the same cell, so the
                                        ' editor ends up holding the raw cell value.
                                        frmDevolRecibo.txtImporteVto.EditValue = DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("numImporteVto")

                                        frmDevolRecibo.ShowDialog()
                                        Exit Sub
                                    End If
                                Else
                                    frmGestionCajas.MdiParent = frmPrincipal
                                    frmGestionCajas.Show()
                                    ' The receipt number goes into scBuscar after Show, and
                                    ' ExpandAllGroups then opens every group of
                                    ' grdMovimientosView.
                                    frmGestionCajas.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                                    frmGestionCajas.grdMovimientosView.ExpandAllGroups()
                                End If
                            Else

                                frmGestionCajas.MdiParent = frmPrincipal
                                frmGestionCajas.Show()
                                frmGestionCajas.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                                frmGestionCajas.grdMovimientosView.ExpandAllGroups()
                            End If
                        End If
                    Else
                        frmRemesasCli.MdiParent = frmPrincipal
                        frmRemesasCli.Show()

                        ' strNumRemesa is looked up in RemesasCli by the row's strNumRecibo and
                        ' placed in the shared key before CargarDocumento. scBuscar then gets the
                        ' receipt number itself.
                        clsFunciones.sItemBuscarKeyDown = objFunciones.Vinculo("RemesasCli", "strNumRemesa", "strNumRecibo", view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), NumTipoDato.TextoEntrecomillas, NumTipoDato.TextoEntrecomillas, "")
                        frmRemesasCli.CargarDocumento()
                        frmRemesasCli.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                    End If

                Case "sDOCUMENTO"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sDOCUMENTO")
                    ' Here the row's TABLA column chooses the form, not view.Tag; only FacClientes
                    ' opens frmFacturasClientes.
                    If view.GetRowCellValue(view.FocusedRowHandle, "TABLA") = "FacClientes" Then
                        AbrirFacturaVenta(frmFacturasClientes, True)
                    Else
                        AbrirFacturaCompra(frmFacturasProve, True)
                    End If


                Case "strReferencia"
                    ' When the user configuration has SoloDocusUsu set, the article form cannot be
                    ' opened from here.
                    If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then Exit Sub

                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    AbrirArticulos(frmArticulos, True)

                Case "numCdCliente"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente")
                    AbrirClientes(frmClientes, True)

                Case "numCdProveedor"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdProveedor")
                    AbrirProveedores(frmProveedores, True)

                Case "numCdProvedor"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdProvedor")
                    AbrirProveedores(frmProveedores, True)


                Case "imgLote"
                    ' Rows whose bolLote is not True do nothing.
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolLote") = True Then
                        frmLotes.MdiParent = frmPrincipal
                        frmLotes.ctlBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                        frmLotes.Show()
                        Exit Sub
                    End If

                Case "imgEvolRef"
                    ' imgEvolRef and imgEvolRefe do the same work and differ only in the column
                    ' fed to slueAlmacen and nAlma: numIdAlmacen here, numCdAlmacen below. A row
                    ' whose strReferencia is "." exits before the form is shown.
                    Dim frmEvolucion As New frmEvolucionRef
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then
                        Exit Sub
                    End If
                    ' CargarReferencias runs before slueRef.EditValue is assigned, and Evolucion
                    ' runs last, after every input is set.
                    frmEvolucion.MdiParent = frmPrincipal
                    frmEvolucion.Show()
                    frmEvolucion.CargarReferencias()
                    frmEvolucion.sReferencia = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    frmEvolucion.slueRef.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    frmEvolucion.slueAlmacen.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "numIdAlmacen")
                    frmEvolucion.txtDescripcion.Text = view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion")
                    frmEvolucion.nAlma = view.GetRowCellValue(view.FocusedRowHandle, "numIdAlmacen")
                    frmEvolucion.Evolucion()

                Case "imgEvolRefe"
                    Dim frmEvolucion As New frmEvolucionRef
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then
                        Exit Sub
                    End If
                    frmEvolucion.MdiParent = frmPrincipal
                    frmEvolucion.Show()
                    frmEvolucion.CargarReferencias()
                    frmEvolucion.sReferencia = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    frmEvolucion.slueRef.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    frmEvolucion.slueAlmacen.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "numCdAlmacen")
                    frmEvolucion.txtDescripcion.Text = view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion")
                    frmEvolucion.nAlma = view.GetRowCellValue(view.FocusedRowHandle, "numCdAlmacen")
                    frmEvolucion.Evolucion()

                Case "strLote"
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then
                        Exit Sub
                    End If
                    ' An empty strLote does nothing; otherwise frmLotes is searched by strLote
                    ' rather than by strReferencia as in imgLote.
                    If view.GetRowCellValue(view.FocusedRowHandle, "strLote") <> "" Then
                        frmLotes.MdiParent = frmPrincipal
                        frmLotes.ctlBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strLote")
                        frmLotes.Show()
                        Exit Sub
                    End If

                Case "strNomOperario", "numCdOperario"
                    ' Both columns use numCdOperario as the key, so double-clicking the name
                    ' column opens the record by its code. An empty key ends the handler here.
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")
                    If clsFunciones.sItemBuscarKeyDown = "" Then Exit Sub

                    AbrirOperarios(frmOperarios, True)

                Case "imgImagenes"
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub

                    Dim strReferencia As String = view.GetFocusedRowCellValue("strReferencia")
                    Dim nLinea As Integer
                    Dim sTipoDoc As String
                    Dim sNumDocumento As String
                    Dim sWHERE As String

                    ' The tag chooses which document-number column and which line-ID column
                    ' identify the line passed to the gallery.
                    Select Case view.Tag
                        Case "ConPreClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumPresupuesto")
                            nLinea = view.GetFocusedRowCellValue("nIdConPreCliente")
                        Case "ConPedClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumPedido")
                            nLinea = view.GetFocusedRowCellValue("nIdConPedCliente")
                        Case "ConAlbClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumAlbaran")
                            nLinea = view.GetFocusedRowCellValue("nIdConAlbCliente")
                        Case "ConFacClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumFactura")
                            nLinea = view.GetFocusedRowCellValue("nIdConFacCliente")
                    End Select

                    ' The filter is passed to CargaImagenes as text. Single quotes in the
                    ' reference and the document number are doubled so they stay inside their
                    ' quoted literals, e.g. AB'1 becomes AB''1, and nLinea is inserted as a
                    ' number.
                    sWHERE = " WHERE sTipoDoc='" & view.Tag & "' AND strReferencia='" & Replace(strReferencia, "'", "''") & "' AND nIdConLinea=" & nLinea & " AND strNumDocumento='" & Replace(sNumDocumento, "'", "''") & "' "

                    Dim frmImg As New frmGaleriaImagenes

                    frmImg.strReferencia = strReferencia
                    frmImg.nIdLinea = nLinea
                    frmImg.sTipoDoc = view.Tag
                    frmImg.sNumDocumento = sNumDocumento
                    frmImg.CargaImagenes(sWHERE)

                    ' The gallery is modal and is disposed as soon as it closes; each double-click
                    ' builds a new one.
                    frmImg.ShowDialog()
                    frmImg.Dispose()
                    Exit Sub
                Case "imgImpresionRec"
                    ' Removing Con gives the same value for tags with and without the prefix, e.g.
                    ' ConAlbClientes becomes AlbClientes.
                    objInformes.struDatosEnvioEmail.sTablaDoc = Replace(view.Tag, "Con", "")
                    Select Case view.Tag
                        Case "PreClientes", "ConPreClientes"
                            ' Each case reads its own document-number column for the value and
                            ' also passes that column's name. VtosClientes passes False where the
                            ' other cases pass bolAlquiler.
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto"), CType(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), Long), "strNumPresupuesto", view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"), "", False)
                        Case "PedClientes", "ConPedClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"), CType(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), Long), "strNumPedido", view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"), "", False)
                        Case "AlbClientes", "ConAlbClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran"), CType(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), Long), "strNumAlbaran", view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"), "", False)
                        Case "FacClientes", "ConFacClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), CType(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), Long), "strNumFactura", view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"), "", False)
                        Case "VtosClientes"
                            objInformes.VistaPrevia(view.Tag, view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), CType(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), Long), "strNumRecibo", False, "", False)
                    End Select
            End Select
        End If
        ' Clears the shared key once a branch finishes. Branches that leave through Exit Sub skip
        ' this line and leave the key as they set it.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub

    ''' <summary>
    ''' Styles each cell as it is painted, first by FieldName and then by column data type. Both
    ''' Select blocks run, so the type rules can override the field rules.
    ''' </summary>
    Private Sub View_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Select Case e.Column.FieldName
            Case "CampoSparkLine"
                ' CampoSparkLine also skips the type-based rules below.
                Exit Sub
            Case "strReferencia", "strEan"
                If Not IsDBNull(e.CellValue) Then
                    ' Left takes the first three characters; a value such as (*)X123 is painted
                    ' black with white, struck-out text.
                    If objFunciones.QuitarNulo(Microsoft.VisualBasic.Left(e.CellValue, 3)) = "(*)" Then
                        e.Appearance.BackColor = Color.Black
                        e.Appearance.ForeColor = Color.White
                        e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Strikeout
                    End If
                End If


            Case "numCdCtaBancaria", "numCdCtaBancariaCli"
                If Not IsDBNull(e.CellValue) Then
                    ' Worked case: a 0 here first turns the cell red with white text. If the
                    ' column's type is one of the numeric types below, the zero rule then sets
                    ' ForeColor to the red background, so the cell shows red with no visible
                    ' figure.
                    If e.CellValue = 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.BackColor2 = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If

        End Select

        Select Case e.Column.ColumnType
            ' Only Single, Decimal, Int32 and Double columns get these rules; other types, such as
            ' Int64, are not styled here.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType <> Type.GetType("System.String") Then 'No Numericos
                    If Not IsDBNull(e.CellValue) Then
                        ' A zero is hidden by painting its text in the background colour. A
                        ' negative value is painted red, and under the Sharpness palette the
                        ' background is set to white as well.
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor

                        If e.CellValue < 0 Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Subscribed in New with an empty body; e.Handled stays False, so the grid paints the row
    ''' footer cell itself.
    ''' </summary>
    Private Sub view_CustomDrawRowFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub

    ''' <summary>
    ''' Empty as well, so footer cells keep default painting.
    ''' </summary>
    Private Sub view_CustomDrawFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub

    ''' <summary>
    ''' Empty as well, so group rows keep default painting.
    ''' </summary>
    Private Sub View_CustomDrawGroupRow(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs)

    End Sub

    ''' <summary>
    ''' Supplies values for unbound columns only when the grid reads them (IsGetData); writes to
    ''' these columns are not handled. Each If tests its own FieldName and reads other columns of
    ''' the same data row through ListSourceRowIndex. Some columns get GIF bytes converted from a
    ''' resource image, others get the resource Image itself. Any exception leaves e.Value as it
    ''' stood and is dropped by the empty Catch.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgImagen" Then
                    ' numCantidad goes through QuitarNuloN and is compared with numServidas. For
                    ' example, numCantidad 10 with numServidas 4 gives the high image, and 10 with
                    ' 10 gives Completado.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        Dim image As System.Drawing.Image = My.Resources.high
                        e.Value = ByteImageConverter.ToByteArray(image, System.Drawing.Imaging.ImageFormat.Gif)
                        ' The bytes have already been copied out, so the Image fetched from
                        ' My.Resources can be disposed.
                        image.Dispose()
                    End If
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) = view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        e.Value = My.Resources.Completado
                    End If
                End If

                If e.Column.FieldName = "imgLote" Then
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolLote")) = True Then
                        e.Value = My.Resources.Info_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If

                If e.Column.FieldName = "imgVto" Then
                    ' A receipt with any amount still pending shows "high"; one with nothing
                    ' pending shows Completado. With an amount of 100, pending 100 or 40 gives
                    ' "high" and pending 0 gives Completado.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) <> 0 Then
                        Dim image As System.Drawing.Image = My.Resources.high
                        e.Value = ByteImageConverter.ToByteArray(image, System.Drawing.Imaging.ImageFormat.Gif)
                        image.Dispose()
                        ' Exit Sub skips the remaining FieldName checks, none of which can match
                        ' imgVto.
                        Exit Sub
                    ElseIf view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) = 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If

                If e.Column.FieldName = "imgDevAlq" Then
                    ' Same rule as imgImagen but compared with numDevAlq, in a single If/Else.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numDevAlq")) Then
                        Dim image As System.Drawing.Image = My.Resources.high
                        e.Value = ByteImageConverter.ToByteArray(image, System.Drawing.Imaging.ImageFormat.Gif)
                        image.Dispose()
                    Else
                        e.Value = My.Resources.Completado
                    End If
                End If

                ' This and several of the following columns get a fixed icon for every row.
                If e.Column.FieldName = "imgRegStocks" Then
                    e.Value = My.Resources.Technology_16x16
                End If

                If e.Column.FieldName = "imgActuAnalisisST" Then
                    e.Value = My.Resources.Technology_16x16
                End If

                If e.Column.FieldName = "imgEvolRef" Or e.Column.FieldName = "imgEvolRefe" Then
                    ' A DBNull reference leaves e.Value unset, and "." gives the BLANCO image.
                    If Not IsDBNull(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia"))) Then
                        If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                            e.Value = My.Resources.Chart_16x16
                        Else
                            e.Value = My.Resources.BLANCO
                        End If
                    End If
                End If

                If e.Column.FieldName = "imgImpresionRec" Or e.Column.FieldName = "imgImprimir" Then
                    e.Value = My.Resources.Printer_16x16
                End If

                If e.Column.FieldName = "imgImagenes" Or e.Column.FieldName = "imgToolTip" Then
                    ' The "." reference gets BLANCO, in line with the "." checks that make a
                    ' double-click on imgImagenes do nothing.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                        e.Value = My.Resources.Image_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If

                If e.Column.FieldName = "imgClip" Then

                    ' bolAdjuntos True shows the attachment icon; any other value shows BLANCO.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolAdjuntos")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If
                If e.Column.FieldName = "imgAñadir" Then
                    e.Value = My.Resources.Add_16x16
                End If
                If e.Column.FieldName = "imgOrdenRepa" Then
                    e.Value = My.Resources.Martillo
                End If

                If e.Column.FieldName = "imgEmail" Then
                    e.Value = My.Resources.Mail_16x16
                End If

                If e.Column.FieldName = "imgHojaRuta" Then
                    e.Value = My.Resources.WeekView_16x16
                End If

                If e.Column.FieldName = "imgGrupoRef" Then
                    e.Value = My.Resources.Copy_16x16
                End If

                If e.Column.FieldName = "imgWhatsapp" Then
                    e.Value = My.Resources.whatsapp
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub


End Class
