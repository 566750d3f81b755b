' Drives the grouped events grid on the CRM form and the HTML popup it opens. A right mouse press
' sets bMostrarInfo, and the next RowClick reads it and clears it. That click fills the shared
' Eventos list with the focused row, with names and a photo looked up by id, and shows
' htmlContentPopup bound to that list. Clicks on popup elements open the linked quote, order or
' invoice form, or WhatsApp. The remaining handlers colour grid cells by status, stage, event and
' date, and show the selected space's photo with a palette-dependent fallback.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports Funciones
Imports Auxiliares

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the row's strConcepto text is exactly "Gastos Interno". Any exception
    ''' while reading the cell makes it return False.
    ''' </summary>
    Private Function BloquearCeldaKit(view As BandedGridView, row As Integer) As Boolean
        Try
            Dim rowData As String = Convert.ToString(view.GetRowCellValue(row, "strConcepto"))
            Return rowData = "Gastos Interno"
        Catch
            Return False
        End Try
    End Function
    Private Sub CambiodeLinea(ByVal nRowHandle As Integer, ByVal nIdE As Long)
    End Sub
    ''' <summary>
    ''' Only arms the flag. RowClick decides whether to show the popup and then clears the flag, so
    ''' a left click alone never opens the popup.
    ''' </summary>
    Private Sub grdGruposView_MouseDown(sender As Object, e As MouseEventArgs) Handles grdGruposView.MouseDown
        If e.Button = MouseButtons.Right Then
            bMostrarInfo = True
        End If
    End Sub
    Private Sub grdGruposView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdGruposView.RowClick
        ' Loads the checklist with nCdEvento as the event type and numID as the event. The control
        ' stays visible only when it reports at least one check, and Colorear runs whether or not
        ' it is shown.
        If bUsaCkeckList = True Then
            CtlCheckList1.nCdTipoEvento = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("nCdEvento"))
            CtlCheckList1.nCdEvento = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID"))
            CtlCheckList1.CrearHtmlControl()
            If CtlCheckList1.nCantidadCheck > 0 Then
                CtlCheckList1.CalcularPorcentaje(False)
                CtlCheckList1.Visible = True
            Else
                CtlCheckList1.Visible = False
            End If
            CtlCheckList1.Colorear()
        End If
        If bMostrarInfo = True Then
            ' Clearing first means the popup's DataContext always holds exactly one item, the
            ' focused row.
            Eventos.Clear()
            Dim strNombreEspacio As String
            ' Vinculo turns the row's space, user and event-type ids into display names from
            ' CRM_Espacios, ConfiguracionUsuarios and Eventos.
            strNombreEspacio = objFunciones.Vinculo("CRM_Espacios", "strEspacio", "numIdEspacio", objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("numIdEspacio")), NumTipoDato.sTexto, NumTipoDato.tIgual, "")
            Dim strNombreUsuario As String
            strNombreUsuario = objFunciones.Vinculo("ConfiguracionUsuarios", "strUsuario", "numIdUsuario", objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("numIdUsuario")), NumTipoDato.sTexto, NumTipoDato.tIgual, "")
            Dim strNombreEvento As String
            strNombreEvento = objFunciones.Vinculo("Eventos", "sNombreEvento", "nCdEvento", objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("nCdEvento")), NumTipoDato.sTexto, NumTipoDato.tIgual, "")
            ' The numIdEspacio property receives the space name, not the id. sNombreEtapa is
            ' copied raw without QuitarNulo. Photo is read as an image from CRM_Espacios.imgFoto
            ' for the row's space.
            Eventos.Add(New cEventos() With {.strNombreCliente = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("strNombreCliente")), .sLugar = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sLugar")), .strUsuario = strNombreUsuario, .strNombre = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("strNombre")), .strObserva = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("strObserva")), .numID = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("numID")), .fFechaEvento = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("fFechaEvento")), .fFechaEventoFin = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("fFechaEventoFin")), .fUltContacto = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("fUltContacto")), .fProxContacto = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("fProxContacto")), .sNombreEvento = strNombreEvento, .sNombreEtapa = grdGruposView.GetFocusedRowCellValue("sNombreEtapa"), .numIdEspacio = objFunciones.QuitarNulo(strNombreEspacio), .sContacto = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sContacto")), .sEmail = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sEmail")), .sTelefono1 = objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sTelefono1")), .Photo = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", grdGruposView.GetFocusedRowCellValue("numIdEspacio"), NumTipoDato.sTexto, NumTipoDato.sImagen, "")})
            ' A 700x600 area is scaled for DPI and offset (370, -40) from the grid's client
            ' origin, then converted to screen coordinates. For example, if the grid's client
            ' origin is at screen (100, 200), the popup's top-left lands at (470, 160).
            Dim containerSize = ScaleDPI.ScaleSize(New Size(700, 600))
            Dim containerLocation = New Point(370, -40)
            Dim containerBounds = New Rectangle(containerLocation, containerSize)
            Dim popupBounds = grdGrupos.RectangleToScreen(containerBounds)
            ' Removing before adding keeps a single ElementLoad subscription, however many times
            ' the popup is shown. Removing a handler that was never attached does nothing.
            RemoveHandler htmlContentPopup.ElementLoad, AddressOf htmlContentPopup_ElementLoad
            AddHandler htmlContentPopup.ElementLoad, AddressOf htmlContentPopup_ElementLoad
            htmlContentPopup.DataContext = Eventos
            htmlContentPopup.Show(Me, popupBounds)
        End If
        ' Reset on every row click so the next click needs a fresh right press.
        bMostrarInfo = False
    End Sub
    Private Sub htmlContentPopup_ElementLoad(ByVal sender As Object, ByVal e As DevExpress.Utils.Html.DxHtmlElementEventArgs)

    End Sub
    Private Sub htmlContentPopup_Hidden(sender As Object, e As EventArgs) Handles htmlContentPopup.Hidden
    End Sub
    ''' <summary>
    ''' Branches on the id of the clicked HTML element. Ids other than the four listed are ignored.
    ''' </summary>
    Private Sub htmlContentPopup_ElementMouseClick(sender As Object, e As DxHtmlElementMouseEventArgs) Handles htmlContentPopup.ElementMouseClick
        Select Case e.ElementId
            Case "onwhatsapp"
                ' Only phone numbers starting with "6" are sent. For example, "612345678" opens
                ' WhatsApp, while "912345678" or an empty value does nothing and shows no message.
                If Strings.Left(objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sTelefono1")), 1) = "6" Then
                    EnviarWhatsappWeb(objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("sTelefono1")))
                End If
            ' Each document case works the same way. It finds the document number linked by
            ' numIdEvento to the focused row's numID. An empty result shows a message and stops.
            ' Otherwise the number goes into the shared clsFunciones.sItemBuscarKeyDown before the
            ' form is opened, so it has to be set first. The wait form wraps the opening and is
            ' closed before focus moves to the opened form.
            Case "Pre"
                Dim strNumPre As String
                strNumPre = objFunciones.Vinculo("PreClientes", "strNumPresupuesto", "numIdEvento", grdGruposView.GetFocusedRowCellValue("numID"), NumTipoDato.sTexto, NumTipoDato.tIgual, "")
                If strNumPre = "" Then
                    objMsgBoxVoz.Show("Este Evento no tiene ningún Presupuesto Vinculado", False, False, False, "", "")
                    Exit Sub
                End If
                clsFunciones.sItemBuscarKeyDown = strNumPre
                AbrirFrmEspereConBloqueo()
                AbrirPresupuestoVenta(frmPresupuestosClientes, True)
                CerrarFrmEspereConBloqueo()
                frmPresupuestosClientes.Focus()

            ' Same flow as the quote case, against PedClientes and the customer order form.
            Case "Ped"
                Dim strNumPedido As String
                strNumPedido = objFunciones.Vinculo("PedClientes", "strNumPedido", "numIdEvento", grdGruposView.GetFocusedRowCellValue("numID"), NumTipoDato.sTexto, NumTipoDato.tIgual, "")
                If strNumPedido = "" Then
                    objMsgBoxVoz.Show("Este Evento no tiene ningún Pedido Vinculado", False, False, False, "", "")
                    Exit Sub
                End If
                clsFunciones.sItemBuscarKeyDown = strNumPedido
                AbrirFrmEspereConBloqueo()
                AbrirPedidoVenta(frmPedidosClientes, True)
                CerrarFrmEspereConBloqueo()
                frmPedidosClientes.Focus()
            ' Same flow, against FacClientes and the customer invoice form.
            Case "Fac"
                Dim strNumFactura As String
                strNumFactura = objFunciones.Vinculo("FacClientes", "strNumFactura", "numIdEvento", grdGruposView.GetFocusedRowCellValue("numID"), NumTipoDato.sTexto, NumTipoDato.tIgual, "")
                If strNumFactura = "" Then
                    objMsgBoxVoz.Show("Este Evento no tiene ninguna Factura Vinculada", False, False, False, "", "")
                    Exit Sub
                End If
                clsFunciones.sItemBuscarKeyDown = strNumFactura
                AbrirFrmEspereConBloqueo()
                AbrirFacturaVenta(frmFacturasClientes, True)
                CerrarFrmEspereConBloqueo()
                frmFacturasClientes.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Toggling the option reloads the expense control first and the payment control after it.
    ''' </summary>
    Private Sub chkPEspecial_CheckedChanged(sender As Object, e As EventArgs) Handles chkPEspecial.CheckedChanged
        CargarControlGastos(False)
        CargarControlPagos()
    End Sub

    ''' <summary>
    ''' Loads the photo of the space focused in the lookup as it closes. If there is none, a blank
    ''' image is used for the Calmness palette and a grey one for Sharpness. Any other palette
    ''' leaves the box empty. Focus then moves to txtSolicitadoPor.
    ''' </summary>
    Private Sub slueEspacio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueEspacio.QueryCloseUp
        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", slueEspacioView.GetFocusedRowCellValue("numIdEspacio"), NumTipoDato.sTexto, NumTipoDato.sImagen, "")
        If IsNothing(picFoto.Image) = True Then
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                picFoto.Image = My.Resources.resources.BLANCO
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                picFoto.Image = My.Resources.resources.gris
            End If

        End If
        txtSolicitadoPor.Focus()

    End Sub
    ''' <summary>
    ''' Acts only when the text is empty and no image is set. An existing photo is left in place
    ''' when the text is cleared.
    ''' </summary>
    Private Sub slueEspacio_TextChanged(sender As Object, e As EventArgs) Handles slueEspacio.TextChanged
        If slueEspacio.Text = "" Then
            If IsNothing(picFoto.Image) = True Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    picFoto.Image = My.Resources.resources.BLANCO
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    picFoto.Image = My.Resources.resources.gris

                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs for each painted cell. Each block below checks one column by FieldName and reads other
    ''' fields of the same row through e.RowHandle.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        If e.Column.FieldName = "strNombreCliente" Then
            ' The client name turns pale green with black text when strTienePedido is "SI".
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "fFechaEventoFin" Then
            ' Applies only to rows at stage 4. A non-null end date that compares below today's
            ' date, formatted as dd/MM/yyyy, turns red.
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then
                If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                    If View.GetRowCellValue(e.RowHandle, "fFechaEventoFin") < Format(Now(), "dd/MM/yyyy") Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
        End If

        If e.Column.FieldName = "IdEtapa" Then
            ' Stage colours are stored as ARGB integers. A null value becomes 0, and
            ' Color.FromArgb(0) is fully transparent.
            Dim nColor1 As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColor1"))
            Dim nColorTexto As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTexto"))

            e.Appearance.BackColor = Color.FromArgb(nColor1)
            e.Appearance.ForeColor = Color.FromArgb(nColorTexto)
        End If

        If e.Column.FieldName = "nCdEvento" Then
            Dim nColorEvento As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorEvento"))
            Dim nColorTextoEvento As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTextoEvento"))

            ' Zero in both event colours means none is set. Only the text colour is changed, to
            ' black on Calmness or white on Sharpness, and the background keeps the default.
            If nColorEvento = 0 And nColorTextoEvento = 0 Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then

                    e.Appearance.ForeColor = Color.Black
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                End If
            Else
                e.Appearance.BackColor = Color.FromArgb(nColorEvento)
                e.Appearance.ForeColor = Color.FromArgb(nColorTextoEvento)
            End If
        End If

        If e.Column.FieldName = "fProxContacto" Then

            ' Next-contact date is checked against today with three separate comparisons: earlier
            ' is red, equal is orange, later is lime green. For example, yesterday shows red,
            ' today orange and tomorrow green. A null date keeps the default look.
            If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fProxContacto")) Then
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") < Format(Now(), "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") = Format(Now(), "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White
                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") > Format(Now(), "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If


    End Sub
End Class
