' Attaches one shared set of DevExpress event handlers to a GridView, so that grids across the
' program behave alike. The constructor stores the view, gives its grid control a tooltip
' controller and subscribes each handler. From then on the grid drives everything through events.
' Unbound image columns are filled row by row in CustomUnboundColumnData, and cell colours are set
' in RowCellStyle. Headers of editable and key columns are repainted with coloured borders, image
' cells show a picture tooltip, and double-clicking a known column opens the related form. That
' navigation passes the row's key in the shared sItemBuscarKeyDown value and resets it to empty on
' the normal exit path.
Imports System.Drawing.Drawing2D
Imports System.Linq.Expressions
Imports System.Net.Mail
Imports DevExpress.Data.Utils
Imports DevExpress.Tutorials
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Funciones
Imports Funciones.clsFunciones

''' <summary>
''' One instance serves one GridView; the handlers reach the view either through _View or through
''' the event's sender argument.
''' </summary>
Public Class clsEventosBANDEDGRID

    ''' <summary>
    ''' The view this instance is wired to; the tooltip handler and the header painter read it,
    ''' while the double-click and unbound-data handlers work on the sender instead.
    ''' </summary>
    Private _View As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Holds the constructor's optional argument, which is False unless the caller passes True.
    ''' </summary>
    Dim bolNoColorearGrupo As Boolean
    ''' <summary>
    ''' Created together with the instance and assigned to the grid control, so every tooltip
    ''' request on that control goes through toolTipController_GetActiveObjectInfo.
    ''' </summary>
    Dim tooltipGrid As New ToolTipController
    ''' <summary>
    ''' Handlers are added with AddHandler and never removed, so constructing a second instance on
    ''' the same view would run each view handler twice.
    ''' </summary>
    Public Sub New(ByVal view As GridView, Optional ByVal bNoColorearGrupo As Boolean = False)

        bolNoColorearGrupo = bNoColorearGrupo
        _View = view
        ' Replaces any tooltip controller the grid control already had.
        _View.GridControl.ToolTipController = tooltipGrid
        ' The cast assumes OptionsFilter is a ColumnViewOptionsFilter, and sets column filter
        ' popups to the classic list style.
        CType(_View.OptionsFilter, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFilter).ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        AddHandler _View.RowCellStyle, AddressOf View_RowCellStyle
        AddHandler _View.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        AddHandler _View.CustomDrawFooterCell, AddressOf view_CustomDrawFooterCell
        AddHandler _View.CustomDrawGroupRow, AddressOf View_CustomDrawGroupRow
        AddHandler _View.CustomDrawRowFooterCell, AddressOf view_CustomDrawRowFooterCell
        AddHandler _View.DoubleClick, AddressOf view_DoubleClick
        AddHandler _View.CustomDrawColumnHeader, AddressOf OnCustomDrawColumnHeader
        AddHandler tooltipGrid.GetActiveObjectInfo, AddressOf toolTipController_GetActiveObjectInfo

    End Sub

    ''' <summary>
    ''' Builds the tooltip for the point under the mouse. Only cells of the imgImagenes and
    ''' imgToolTip columns get content: the row's picture, fetched by strReferencia, shown with the
    ''' description, or the picture item followed by a fixed no-image text. Any other spot gets an
    ''' info object with empty text and an empty SuperToolTip. The Finally block assigns info to the
    ''' event even after the early Return, where info is still Nothing.
    ''' </summary>
    Private Sub toolTipController_GetActiveObjectInfo(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
        ' Requests from other controls return before the Try, so their e.Info is left untouched.
        If e.SelectedControl IsNot _View.GridControl Then Return
        Dim info As ToolTipControlInfo = Nothing

        Dim sToolTip As New DevExpress.Utils.SuperToolTip

        Try
            ' GetViewAt can return a detail view rather than _View, so hit-testing uses whichever
            ' GridView lies under the cursor; a non-grid view returns with info still Nothing.
            Dim viewBase As GridView = TryCast(_View.GridControl.GetViewAt(e.ControlMousePosition), GridView)
            If viewBase Is Nothing Then Return
            Dim hi As GridHitInfo = viewBase.CalcHitInfo(e.ControlMousePosition)
            ' The column can be Nothing off the columns, but FieldName is read only after the
            ' RowCell test, where the hit info carries a column.
            Dim clm As GridColumn = hi.Column
            If hi.HitTest = GridHitTest.RowCell Then
                If clm.FieldName = "imgImagenes" Or clm.FieldName = "imgToolTip" Then
                    ' The identity joins the hit type and the row handle, e.g. row handle 3 gives
                    ' "RowCell3", so moving to another row produces a new tooltip object.
                    info = New ToolTipControlInfo(GridHitTest.RowCell.ToString & hi.RowHandle.ToString(), "Row Handle: " & hi.RowHandle.ToString())

                    Dim ttTitle As New ToolTipTitleItem
                    ' TryCast yields Nothing for DBNull or non-string cell values, so a missing
                    ' reference or description does not throw here.
                    Dim sRefence As String = TryCast(viewBase.GetRowCellValue(hi.RowHandle, "strReferencia"), String)
                    Dim sDesc As String = TryCast(viewBase.GetRowCellValue(hi.RowHandle, "strDescripcion"), String)

                    Dim img As Image = Nothing
                    ' Called with ArticulosImagen, imgFoto, strReferencia and the row's reference,
                    ' with a string key type and a binary result type; the result becomes the
                    ' tooltip picture.
                    img = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", sRefence, NumTipoDato.CadenaCaracteres, NumTipoDato.Binario)
                    Dim ttImage As New ToolTipItem
                    ttImage.Image = img

                    ' The image item is added even when img is Nothing, so the text line always
                    ' comes second.
                    sToolTip.Items.Add(ttImage)
                    ' With a picture, the description follows it; without one, the fixed text
                    ' takes the description's place.
                    If Not img Is Nothing Then
                        sToolTip.Items.Add(sDesc)
                    Else
                        sToolTip.Items.Add("Referencia Sin Imagen")
                    End If
                End If
            End If

            ' Spots other than the two image columns get an identity from the hit test and empty
            ' text.
            If info Is Nothing Then info = New ToolTipControlInfo(hi.HitTest, "")

            ' Attached in both cases; for non-image spots the SuperToolTip has no items.
            info.SuperTip = sToolTip
        Finally
            ' Runs even after the Return for a non-grid view, which then assigns Nothing.
            e.Info = info
        End Try
    End Sub

    ''' <summary>
    ''' Paints headers in two independent passes. An editable column in an editable view gets a gold
    ''' border and a transparent fill, with caption and inner elements drawn by hand. Columns whose
    ''' field name is in the key list then get a light-green border, drawn over the gold one when
    ''' both apply. Either pass sets e.Handled, which stops the default painting. Other headers keep
    ''' the skin's own drawing, with their colours cleared under the two named palettes when the
    ''' view is read-only.
    ''' </summary>
    Private Sub OnCustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs)

        ' The event also fires for header areas not tied to any column, which arrive with a
        ' Nothing column.
        If e.Column Is Nothing Then
            Exit Sub
        End If

        'Editables
        If e.Column.OptionsColumn.AllowEdit And _View.OptionsBehavior.Editable = True Then

            ' These assignments change the column's stored header appearance, not only this paint,
            ' so the transparent colours remain for later paints.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
            e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
            ' Rectangle is a structure, so r is a copy; shrinking it later leaves e.Bounds intact
            ' for the border.
            Dim r As Rectangle = e.Bounds

            ' The border is drawn on the full bounds first; the fill then goes one pixel inside,
            ' so the border stays visible.
            System.Windows.Forms.ControlPaint.DrawBorder(e.Graphics,
            e.Bounds, Color.Gold, System.Windows.Forms.ButtonBorderStyle.Solid)
            ' The brush is built from the header colours just set, with a vertical gradient.
            Dim buttonBrush As Brush = e.Cache.GetGradientBrush(r,
                                                       e.Column.AppearanceHeader.BackColor,
                                                       e.Column.AppearanceHeader.BackColor2,
                                                       e.Column.AppearanceHeader.GradientMode)
            ' Shrinks by one pixel on each side, e.g. bounds of 100x20 at (0,0) become 98x18 at
            ' (1,1).
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(buttonBrush, r)
            ' The default painter is skipped, so the caption has to be drawn here, inside the
            ' caption rectangle the header info already computed.
            e.Appearance.DrawString(e.Cache, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).Caption, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).CaptionRect)
            ' Inner elements such as the sort glyph and the filter button are drawn one by one;
            ' without this loop they would vanish from handled headers.
            For Each ei As DevExpress.Utils.Drawing.DrawElementInfo In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                'painting element if it is visible
                If ei.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, ei.ElementPainter, ei.ElementInfo)
                End If
            Next
            ' Marks the header as fully painted, so the grid skips its own header drawing.
            e.Handled = True
        Else
            'NO Editables
            If _View.OptionsBehavior.Editable = False Then
                ' For a read-only view, the colours are cleared only under the Calmness and
                ' Sharpness palettes; e.Handled stays False, so the grid still paints these
                ' headers itself.
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
            End If
        End If

        'PINTA ESPECIAL
        Select Case e.Column.FieldName
            ' Key-field headers; most of these fields also have a double-click route in
            ' view_DoubleClick.
            Case "strReferencia", "strNumPresupuesto", "strNumPedido", "strNumAlbaran", "sNumPresupuesto",
               "sNumPedido", "sNumAlbaran", "strNumFactura", "numCdCliente", "numCdProveedor", "numCdProvedor",
               "strNumDocumento", "strLote", "strNomOperario", "strNumAlbaranVarios", "sDOCUMENTO", "strNumOrden", "numCdOperario", "strNumHojaRuta", "strNumOrdenCli"
                ' Unlike the editable pass, the back colours are not reset here, so the fill uses
                ' whatever header colours the column already holds, including transparent ones set
                ' earlier.
                e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
                Dim r As Rectangle = e.Bounds

                System.Windows.Forms.ControlPaint.DrawBorder(e.Graphics,
                e.Bounds, System.Drawing.Color.LightGreen, System.Windows.Forms.ButtonBorderStyle.Solid)
                Dim buttonBrush As Brush = e.Cache.GetGradientBrush(r,
                                                           e.Column.AppearanceHeader.BackColor,
                                                           e.Column.AppearanceHeader.BackColor2,
                                                           e.Column.AppearanceHeader.GradientMode)
                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(buttonBrush, r)
                e.Appearance.DrawString(e.Cache, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).Caption, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).CaptionRect)
                For Each ei As DevExpress.Utils.Drawing.DrawElementInfo In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                    'painting element if it is visible
                    If ei.Visible Then
                        DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, ei.ElementPainter, ei.ElementInfo)
                    End If
                Next
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Sends a double-click to the form for the clicked value. The focused column's field name
    ''' picks the case, and the focused row supplies the key. For columns that both sides share, the
    ''' view's Tag decides between the customer and the supplier variant. Most cases put the key
    ''' into sItemBuscarKeyDown and then call an Abrir routine or CargarDocumento.
    ''' </summary>
    Private Sub view_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Works on the sender, which may be a detail view, rather than on _View.
        Dim view As GridView = TryCast(sender, GridView)
        Dim grid As DevExpress.XtraGrid.GridControl = view.GridControl
        ' Only the focused view reacts, so a click in an unfocused master or detail view does
        ' nothing.
        If view.IsFocusedView Then
            Select Case view.FocusedColumn.FieldName
                Case "strNumOrdenCli"
                    ' GetOpenFormTitles is passed the form's title, and its Boolean result picks
                    ' between the already-open path and the show-first path. An open form must be
                    ' in CONSULTAS mode; otherwise the user is told its current mode and nothing
                    ' loads.
                    Dim bValor As Boolean = GetOpenFormTitles("S.A.T. Clientes")
                    If bValor = True Then
                        If frmSATclientes.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                            objMsgBoxVoz.Show("No se puede " & "Consultar el Documento" & vbCrLf & "Hay uno en MODO " & frmSATclientes.CtlBarraMto.ModoBarra, False, False, False)
                            Exit Sub
                        End If
                        ' On the already-open path the key is set before CargarDocumento, and page
                        ' index 1 is selected afterwards.
                        sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrdenCli")
                        frmSATclientes.CargarDocumento()

                        frmSATclientes.NavigationMAIN.SelectedPageIndex = 1
                        frmSATclientes.Focus()
                    Else
                        ' On the closed-form path the order is Show, set the key, select page
                        ' index 1, then load. Anything Show triggers therefore runs before the key
                        ' is in place.
                        frmSATclientes.MdiParent = frmPrincipal
                        frmSATclientes.Show()
                        sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrdenCli")
                        frmSATclientes.NavigationMAIN.SelectedPageIndex = 1
                        frmSATclientes.CargarDocumento()
                        frmSATclientes.Focus()
                    End If

                Case "strNumOrden"

                    Dim bValor As Boolean = GetOpenFormTitles("S.A.T.")
                    If bValor = True Then
                        If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                            objMsgBoxVoz.Show("No se puede " & "Consultar el Documento" & vbCrLf & "Hay uno en MODO " & frmSAT.CtlBarraMto.ModoBarra, False, False, False)
                            Exit Sub
                        End If
                        sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                        frmSAT.CargarDocumento()

                        frmSAT.NavigationMAIN.SelectedPageIndex = 1
                        frmSAT.Focus()
                    Else
                        frmSAT.MdiParent = frmPrincipal
                        frmSAT.Show()
                        sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                        frmSAT.NavigationMAIN.SelectedPageIndex = 1
                        frmSAT.CargarDocumento()
                        frmSAT.Focus()
                    End If

                ' strTipoMov picks one of four document forms; any other value opens nothing.
                Case "strNumDocumento"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumDocumento")
                    Select Case view.GetRowCellValue(view.FocusedRowHandle, "strTipoMov")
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
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto")
                    ' An empty number stops here, before any form opens.
                    If sItemBuscarKeyDown = "" Then Exit Sub
                    ' Only the listed Tags open the customer quote form; every other Tag,
                    ' including no Tag at all, goes to the supplier form.
                    If view.Tag = "PreClientes" Or view.Tag = "ConPreClientes" Or view.Tag = "CRM_Presupuestos" Or view.Tag = "ControlDisponibles" Or view.Tag = "ResumenGastosEventoTemp" Then
                        AbrirPresupuestoVenta(frmPresupuestosClientes, True)
                    Else
                        AbrirPresupuestoCompra(frmPresupuestosProve, True)
                    End If

                Case "sNumPresupuesto"
                    ' A null cell stops here, before the key is assigned.
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto")) Then Exit Sub
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto")
                    If view.Tag = "PedClientes" Or view.Tag = "ConPedClientes" Then
                        AbrirPresupuestoVenta(frmPresupuestosClientes, True)
                    Else
                        AbrirPresupuestoCompra(frmPresupuestosProve, True)
                    End If

                Case "strNumPedido"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido")
                    If sItemBuscarKeyDown = "" Then Exit Sub
                    ' Only these Tags open AbrirPedidoVenta; any other Tag opens
                    ' AbrirPedidoCompra.
                    If view.Tag = "PedClientes" Or view.Tag = "ConPedClientes" Or view.Tag = "OrdenesCargaEAN" Or view.Tag = "ControlDisponibles" Or view.Tag = "OrdenesCargaEAN_Historico" Or view.Tag = "CRM_Eventos" Or view.Tag = "MaterialPedidoDocs_tmp" Or view.Tag = "OrdenesCargaEAN_Histo" Then
                        AbrirPedidoVenta(frmPedidosClientes, True)
                    Else
                        AbrirPedidoCompra(frmPedidosProve, True)
                    End If

                Case "sNumPedido"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido")) Then Exit Sub
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido")
                    ' The s-prefixed order column opens the customer variant only from AlbClientes
                    ' and ConAlbClientes views.
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Then
                        AbrirPedidoVenta(frmPedidosClientes, True)
                    Else
                        AbrirPedidoCompra(frmPedidosProve, True)
                    End If

                ' Always opens AbrirAlbaranVenta, with no empty check and no Tag test.
                Case "strNumAlbaranVarios"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaranVarios")
                    AbrirAlbaranVenta(frmAlbaranesClientes, True)

                Case "strNumAlbaran"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran")
                    If sItemBuscarKeyDown = "" Then Exit Sub
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Or view.Tag = "ConAlbClientes_Pendientes_Dev" Or view.Tag = "AgendaPendienteDev" Or view.Tag = "CRM_Eventos" Then
                        AbrirAlbaranVenta(frmAlbaranesClientes, True)
                    Else
                        AbrirAlbaranCompra(frmAlbaranesProve, True)
                    End If

                Case "sNumAlbaran"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")) Then Exit Sub
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")
                    If view.Tag = "FacClientes" Or view.Tag = "ConFacClientes" Then
                        AbrirAlbaranVenta(frmAlbaranesClientes, True)
                    Else
                        AbrirAlbaranCompra(frmAlbaranesProve, True)
                    End If

                Case "strNumFactura"
                    ' Numbers whose first two characters are AG or RN are refused with a message
                    ' before the key is set, e.g. "AG0001" stops here.
                    If Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "AG" Then
                        objMsgBoxVoz.Show("Los Recibos Agrupados NO pueden" & " Seleccinar Facturas", False, False, False)
                        Exit Sub
                    End If
                    If Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "RN" Then
                        objMsgBoxVoz.Show("Los Recibos Creados Manualmente" & " NO Tienen Facturas Asociadas", False, False, False)
                        Exit Sub
                    End If

                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura")
                    If sItemBuscarKeyDown = "" Then Exit Sub
                    ' The listed Tags open the customer invoice form; every other Tag opens the
                    ' supplier one.
                    If view.Tag = "FacClientes" Or view.Tag = "VtosClientes" Or view.Tag = "ConFacClientes" Or view.Tag = "CajaCobros" Or view.Tag = "VtosAgruCli" Or view.Tag = "CategoriasAyto_Hucha" Then
                        AbrirFacturaVenta(frmFacturasClientes, True)
                    Else
                        AbrirFacturaCompra(frmFacturasProve, True)
                    End If

                ' Branches three ways on the row. A row that is not remesado and still has an
                ' amount pending opens frmGestionCajas in Auto mode for the receipt. A row that is
                ' not remesado with nothing pending offers a return in VtosClientes views, or
                ' otherwise searches the receipt in frmGestionCajas. A remesado row opens
                ' frmRemesasCli.
                Case "imgVto"
                    ' The CajaCobros and CajaPagos views ignore clicks on this column.
                    If view.Tag = "CajaCobros" Or view.Tag = "CajaPagos" Then Exit Sub
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolRemesado") = False Then
                        If view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto") <> 0 Then
                            frmGestionCajas.MdiParent = frmPrincipal
                            frmGestionCajas.Show()
                            ' The second argument to Auto is True only for VtosClientes views.
                            If view.Tag = "VtosClientes" Then
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), True)
                            Else
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), False)
                            End If
                        Else
                            If view.Tag = "VtosClientes" Then
                                ' The question is asked before the bolDevolucion check, so an
                                ' already returned receipt is reported only after the user answers
                                ' Yes.
                                Dim res As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de este Recibo?", False, True, False)
                                If res = MsgBoxResult.Yes Then

                                    If view.GetFocusedRowCellValue("bolDevolucion") = True Then
                                        objMsgBoxVoz.Show("Este Recibo ya está devuelto, Consulte el Histórico de Devoluciones", False, False, False)
                                        Exit Sub
                                    End If

                                    ' The dialog labels are filled partly from the focused row and
                                    ' partly from Vinculo calls keyed by the row's values.
                                    frmDevolRecibo.lblInfoCli.Text = view.GetFocusedRowCellValue("numCdCliente") & " - " & view.GetFocusedRowCellValue("strNombre")
                                    frmDevolRecibo.lblCdFormaPago.Text = objFunciones.Vinculo("VtosClientes", "numCdFormaPago", "strNumRecibo", view.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.CadenaCaracteres, NumTipoDato.CadenaCaracteres)
                                    ' Uses the numCdFormaPago text just read for the receipt as
                                    ' its key, so this lookup depends on the previous line running
                                    ' first.
                                    frmDevolRecibo.lblInfoFormaPago.Text = objFunciones.Vinculo("FormasPago", "strNombre", "numCdFormaPago", frmDevolRecibo.lblCdFormaPago.Text, NumTipoDato.Numerico, NumTipoDato.CadenaCaracteres)
                                    frmDevolRecibo.lblInfoBanco.Text = objFunciones.Vinculo("BancosClientes", "strNomBan", "numID", view.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.CadenaCaracteres)
                                    ' Bank name and strIBAN come from two separate calls on the
                                    ' same numCdCtaBancariaCli key and are joined with a space.
                                    frmDevolRecibo.lblInfoBanco.Text = frmDevolRecibo.lblInfoBanco.Text & " " & objFunciones.Vinculo("BancosClientes", "strIBAN", "numID", view.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.CadenaCaracteres)

                                    frmDevolRecibo.lblRecibo.Text = view.GetFocusedRowCellValue("strNumRecibo")
                                    frmDevolRecibo.lblCliente.Text = view.GetFocusedRowCellValue("strNombre")
                                    frmDevolRecibo.lblCdCliente.Text = view.GetFocusedRowCellValue("numCdCliente")
                                    ' Keeps the first 11 characters of strNumRecibo, e.g. a
                                    ' 14-character receipt number loses its last three.
                                    frmDevolRecibo.lblFactura.Text = Left(view.GetFocusedRowCellValue("strNumRecibo"), 11)
                                    frmDevolRecibo.lblCdCtaBanco.Text = view.GetFocusedRowCellValue("numCdCtaBancariaCli")
                                    ' Keeps only the first 10 characters of the fecFechaFactura
                                    ' text.
                                    frmDevolRecibo.lblFechaFactura.Text = Left(objFunciones.Vinculo("VtosClientes", "fecFechaFactura", "strNumRecibo", view.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.CadenaCaracteres, NumTipoDato.CadenaCaracteres), 10)
                                    frmDevolRecibo.lblFechaVto.Text = view.GetFocusedRowCellValue("fecFechaVto")
                                    frmDevolRecibo.txtImporteVto.Text = view.GetFocusedRowCellValue("numImporteVto")
                                    frmDevolRecibo.lblConcepto.Text = view.GetFocusedRowCellValue("strConcepto")

                                    Dim sCtaContableClientes, sCtaContableREMESA As String

                                    sCtaContableClientes = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", view.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.CadenaCaracteres)
                                    ' Keyed by numCdCtaBancaria, a different column from the
                                    ' numCdCtaBancariaCli used for the bank labels.
                                    sCtaContableREMESA = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme", "numID", view.GetFocusedRowCellValue("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.CadenaCaracteres)

                                    frmDevolRecibo.lblCtaContableCliente.Text = sCtaContableClientes
                                    frmDevolRecibo.lblCtaContableRemesa.Text = sCtaContableREMESA

                                    frmDevolRecibo.txtImporteVto.EditValue = view.GetFocusedRowCellValue("numImporteVto")

                                    ' ShowDialog blocks until the dialog closes; the Exit Sub that
                                    ' follows skips the final key reset.
                                    frmDevolRecibo.ShowDialog()
                                    Exit Sub
                                Else
                                    frmGestionCajas.MdiParent = frmPrincipal
                                    frmGestionCajas.Show()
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
                        ''FRM REMESAS CLIENTES ************************
                        frmRemesasCli.MdiParent = frmPrincipal
                        frmRemesasCli.Show()
                        ' The form is shown first. The key then becomes the strNumRemesa found in
                        ' RemesasCli for the receipt, CargarDocumento loads it, and finally the
                        ' search box gets the receipt number.
                        sItemBuscarKeyDown = objFunciones.Vinculo("RemesasCli", "strNumRemesa", "strNumRecibo", view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), NumTipoDato.CadenaCaracteres, NumTipoDato.CadenaCaracteres)
                        frmRemesasCli.CargarDocumento()
                        frmRemesasCli.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                    End If

                Case "sDOCUMENTO"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sDOCUMENTO")
                    ' A TABLA value of FacClientes opens the customer invoice; any other value
                    ' opens the supplier invoice.
                    If view.GetRowCellValue(view.FocusedRowHandle, "TABLA") = "FacClientes" Then
                        AbrirFacturaVenta(frmFacturasClientes, True)
                    Else
                        AbrirFacturaCompra(frmFacturasProve, True)
                    End If

                Case "strReferencia"
                    ' When the SoloDocusUsu user setting is True, article navigation is skipped.
                    If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then Exit Sub
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    AbrirArticulos(frmArticulos, True)

                Case "numCdCliente"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente")
                    AbrirClientes(frmClientes, True)

                ' numCodigo is shared: a VtosClientes Tag opens clients, an Operarios Tag opens
                ' operators, and any other Tag opens suppliers.
                Case "numCodigo"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCodigo")
                    If view.Tag = "VtosClientes" Then
                        AbrirClientes(frmClientes, True)
                    ElseIf view.Tag = "Operarios" Then
                        AbrirOperarios(frmOperarios, True)
                    Else
                        AbrirProveedores(frmProveedores, True)
                    End If

                Case "numCdProveedor"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdProveedor")
                    AbrirProveedores(frmProveedores, True)

                ' numCdProvedor is a separate spelling of the supplier code column and is handled
                ' like numCdProveedor.
                Case "numCdProvedor"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdProvedor")
                    AbrirProveedores(frmProveedores, True)

                Case "imgLote"
                    ' Only rows with bolLote True open frmLotes, searched by the article
                    ' reference; other rows do nothing.
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolLote") = True Then
                        frmLotes.MdiParent = frmPrincipal
                        frmLotes.ctlBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                        frmLotes.Show()
                        Exit Sub
                    End If

                Case "imgEvolRef"

                    Dim Evol As New frmEvolucionRef

                    ' Rows whose strReferencia is exactly "." are skipped, matching the blank icon
                    ' the unbound handler gives them.
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                    Evol.MdiParent = frmPrincipal
                    Evol.Show()
                    ' CargarReferencias runs before the fields are filled, and Evolucion runs
                    ' last, after the reference and numIdAlmacen values are set.
                    Evol.CargarReferencias()
                    Evol.sReferencia = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    Evol.slueRef.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    Evol.slueAlmacen.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "numIdAlmacen")
                    Evol.txtDescripcion.Text = view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion")
                    Evol.nAlma = view.GetRowCellValue(view.FocusedRowHandle, "numIdAlmacen")
                    Evol.Evolucion()
                ' Same as imgEvolRef, except that the numCdAlmacen column supplies the value.
                Case "imgEvolRefe"

                    Dim Evol As New frmEvolucionRef

                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                    Evol.MdiParent = frmPrincipal
                    Evol.Show()
                    Evol.CargarReferencias()
                    Evol.sReferencia = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    Evol.slueRef.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    Evol.slueAlmacen.EditValue = view.GetRowCellValue(view.FocusedRowHandle, "numCdAlmacen")
                    Evol.txtDescripcion.Text = view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion")
                    Evol.nAlma = view.GetRowCellValue(view.FocusedRowHandle, "numCdAlmacen")
                    Evol.Evolucion()
                ' A non-empty strLote opens frmLotes searched by the lote rather than by the
                ' reference.
                Case "strLote"
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                    If view.GetRowCellValue(view.FocusedRowHandle, "strLote") <> "" Then
                        frmLotes.MdiParent = frmPrincipal
                        frmLotes.ctlBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strLote")
                        frmLotes.Show()
                        Exit Sub
                    End If

                ' Both operator columns navigate by numCdOperario, so a click on the name column
                ' still uses the code; an empty code opens nothing.
                Case "strNomOperario", "numCdOperario"
                    sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")
                    If sItemBuscarKeyDown = "" Then Exit Sub
                    AbrirOperarios(frmOperarios, True)

                Case "imgImagenes"
                    Dim sReferencia As String = view.GetFocusedRowCellValue("strReferencia")
                    Dim sWHERE As String
                    Dim nIdLinea As Integer
                    ' The Tag picks which number column and line-id column identify the document.
                    ' For other Tags, sWHERE and nIdLinea stay at Nothing and 0, and the gallery
                    ' is not opened.
                    Select Case view.Tag
                        Case "ConPreClientes"
                            sWHERE = view.GetFocusedRowCellValue("strNumPresupuesto")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConPreCliente")
                        Case "ConPedClientes"
                            sWHERE = view.GetFocusedRowCellValue("strNumPedido")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConPedCliente")
                        Case "ConAlbClientes"
                            sWHERE = view.GetFocusedRowCellValue("strNumAlbaran")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConAlbCliente")
                        Case "ConFacClientes"
                            sWHERE = view.GetFocusedRowCellValue("strNumFactura")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConFacCliente")

                    End Select

                    If view.Tag = "ConPreClientes" Or view.Tag = "ConPedClientes" Or view.Tag = "ConAlbClientes" Or view.Tag = "ConFacClientes" Then
                        ' Builds the filter by concatenation. Single quotes in the reference and
                        ' the number are doubled, e.g. AB'1 becomes AB''1, while the Integer
                        ' nIdLinea goes in unquoted.
                        Dim mySQl As String = " WHERE sTipoDoc='" & view.Tag & "' AND strReferencia='" & Replace(sReferencia, "'", "''") & "' AND nIdConLinea=" & nIdLinea & " AND strNumDocumento='" & Replace(sWHERE, "'", "''") & "' "
                        Dim frmGales As New frmGaleriaImagenes
                        frmGales.strReferencia = sReferencia
                        frmGales.nIdLinea = nIdLinea
                        frmGales.sTipoDoc = view.Tag
                        frmGales.sNumDocumento = sWHERE
                        frmGales.lblInfoDoc2.Text = "    " & UCase(view.GetFocusedRowCellValue("strDescripcion")) & "   (" & sReferencia & ")"
                        frmGales.CargaImagenes(mySQl)
                        frmGales.ShowDialog()
                        ' ShowDialog does not dispose the form when it closes, so the modal
                        ' gallery is disposed here.
                        frmGales.Dispose()
                        Exit Sub
                    End If

                Case "imgImpresionRec"

                    ' Replace removes every "Con" from the Tag, e.g. ConFacClientes gives
                    ' FacClientes, while VtosClientes has none and stays as it is. Only
                    ' VtosClientes views then open a preview.
                    objInformes.struDatosEnvioEmail.sTablaDoc = Replace(view.Tag, "Con", "")
                    Select Case view.Tag
                        Case "VtosClientes"
                            objInformes.VistaPrevia(view.Tag, view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumRecibo")
                    End Select
            End Select
        End If

        ' Clears the shared key so a later lookup does not reuse this row's value; paths that
        ' leave through Exit Sub do not reach this line.
        sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' Sets per-cell colours while the grid paints. Reference and EAN cells starting with (*) get
    ''' strikeout, a zero bank-account code gets red, and numeric columns hide zeros and turn
    ''' negatives red. The rules run in sequence, so a later rule can override an earlier one on the
    ''' same cell.
    ''' </summary>
    Private Sub View_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)
        ' Cells of the CampoSparkLine column keep their default appearance.
        If e.Column.FieldName = "CampoSparkLine" Then
            Exit Sub
        End If

        If e.Column.FieldName = "strReferencia" Or e.Column.FieldName = "strEan" Then
            If Not IsDBNull(e.CellValue) Then

                ' QuitarNulo is applied to the first three characters, e.g. "(*)ABC" matches and
                ' "ABC(*)" does not.
                If objFunciones.QuitarNulo(Left(e.CellValue, 3)) = "(*)" Then

                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Strikeout

                End If
            End If
        End If

        'COLOREA EN ROJO. Si no hay cta banco
        If e.Column.FieldName = "numCdCtaBancaria" Or e.Column.FieldName = "numCdCtaBancariaCli" Then
            If Not IsDBNull(e.CellValue) Then

                ' A code of 0 is shown as white text on a red to dark-red background.
                If e.CellValue = 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.BackColor2 = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If

        ' Matches the column type against Single, Decimal, Int32 and Double only, so types such as
        ' Int16 or Int64 get none of these rules.
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32"), System.Type.GetType("System.Double")
                If e.Column.ColumnType <> System.Type.GetType("System.String") Then
                    If Not IsDBNull(e.CellValue) Then

                        ' A zero gets its fore colour copied from the appearance's back colour,
                        ' which hides the text when that back colour is set.
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                        ' Negatives turn red; under the Sharpness palette the cell background is
                        ' also forced to white.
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
    ''' Leaves e.Handled False, so the grid draws row footer cells in its usual way.
    ''' </summary>
    Private Sub view_CustomDrawRowFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub

    ''' <summary>
    ''' Leaves e.Handled False, so the grid draws footer cells in its usual way.
    ''' </summary>
    Private Sub view_CustomDrawFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub


    ''' <summary>
    ''' Leaves e.Handled False, so the grid draws group rows in its usual way.
    ''' </summary>
    Private Sub View_CustomDrawGroupRow(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs)


    End Sub

    ''' <summary>
    ''' Supplies the values of unbound image columns from list-source rows, so the icons follow the
    ''' data even when rows are sorted or filtered. Each FieldName block sets e.Value to an icon
    ''' resource. Some store bytes from a GIF conversion and others store the resource image itself.
    ''' Neutral states use a blank image chosen for the Calmness or Sharpness palette; under other
    ''' palettes e.Value stays unset. Any exception is caught and discarded, leaving whatever
    ''' e.Value already holds.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)

        Dim view As GridView = TryCast(sender, GridView)

        ' Only reads are served; writes to unbound columns are ignored.
        If e.IsGetData Then
            Try

                If (e.Column.FieldName = "imgImagen") Then

                    ' QuitarNuloN is applied to numCantidad only. When it differs from
                    ' numServidas, the high icon is stored as GIF bytes, e.g. 10 against 4 served.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        Dim high As Image = My.Resources.high
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(high, System.Drawing.Imaging.ImageFormat.Gif)
                        ' Only the bytes are kept, so the image read from My.Resources is disposed
                        ' right after conversion.
                        high.Dispose()
                    End If
                    ' A separate comparison: equal values, e.g. 10 and 10, get the Completado
                    ' image.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) = view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        e.Value = My.Resources.Completado
                    End If

                End If

                If e.Column.FieldName = "imgLote" Then
                    ' bolLote True shows the info icon; otherwise the palette's blank image is
                    ' used.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolLote")) = True Then
                        e.Value = My.Resources.Info_16x16
                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Value = My.Resources.BLANCO
                        End If

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Value = My.Resources.gris
                        End If
                    End If

                End If

                If (e.Column.FieldName = "imgVto") Then

                    ' Any amount still pending shows the warning icon; nothing pending shows
                    ' Completado. For example, an amount of 100 with 100 or 40 pending shows the
                    ' warning, and 0 pending shows Completado.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) <> 0 Then
                        Dim high As Image = My.Resources.high
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(high, System.Drawing.Imaging.ImageFormat.Gif)
                        high.Dispose()
                    Else
                        If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) = 0 Then
                            e.Value = My.Resources.Completado
                        End If
                    End If
                End If

                If e.Column.FieldName = "imgDevAlq" Then
                    ' Compares numCantidad with numDevAlq: a difference shows the high icon as GIF
                    ' bytes, and equality shows Completado.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numDevAlq")) Then
                        Dim high As Image = My.Resources.high
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(high, System.Drawing.Imaging.ImageFormat.Gif)
                        high.Dispose()
                    Else
                        e.Value = My.Resources.Completado
                    End If
                End If


                If e.Column.FieldName = "imgRegStocks" Then
                    e.Value = My.Resources.Technology_16x16
                End If

                If e.Column.FieldName = "imgActuAnalisisST" Then
                    e.Value = My.Resources.Technology_16x16
                End If

                If e.Column.FieldName = "imgEvolRef" Or e.Column.FieldName = "imgEvolRefe" Then
                    ' A null strReferencia leaves the cell without a value. A reference of "."
                    ' gets the palette's blank image, and any other reference gets the chart icon
                    ' that the double-click cases open.
                    If Not IsDBNull(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia"))) Then
                        If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                            e.Value = My.Resources.Chart_16x16
                        Else
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                                e.Value = My.Resources.BLANCO
                            End If

                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Value = My.Resources.gris
                            End If
                        End If
                    End If
                End If

                If e.Column.FieldName = "imgImpresionRec" Or e.Column.FieldName = "imgImprimir" Then
                    e.Value = My.Resources.Printer_16x16
                End If

                If e.Column.FieldName = "imgImagenes" Or e.Column.FieldName = "imgToolTip" Then
                    ' Any reference other than "." shows the image icon that the tooltip handler
                    ' responds to.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                        e.Value = My.Resources.Image_16x16
                    Else

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Value = My.Resources.BLANCO
                        End If

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Value = My.Resources.gris
                        End If

                    End If
                End If

                If e.Column.FieldName = "imgClip" Then
                    ' bolAdjuntos True shows the attachment icon; otherwise the palette's blank
                    ' image is used.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolAdjuntos")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Value = My.Resources.BLANCO
                        End If

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Value = My.Resources.gris
                        End If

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

                If e.Column.FieldName = "imgGoogleDrive" Then

                    ' bSubidoDrive True picks the coloured Drive icon and False the grey one, each
                    ' with its own variant per palette; other palettes get no icon.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bSubidoDrive")) = True Then

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Value = My.Resources.GooglDrive
                        End If

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Value = My.Resources.GooglDriveNegro
                        End If

                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Value = My.Resources.GoogleDriveGris
                        End If

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Value = My.Resources.GoogleDriveGrisNegro
                        End If
                    End If
                End If

            Catch ex As Exception

            End Try

        End If

    End Sub

End Class
