' Handles the article form's cascading family, subfamily and statistical-part pickers, the side
' navigation buttons that open related forms or switch NavigationUtilidades pages, and the image
' tools. Picking a family or subfamily stores its code in the shared sCdFamilia and sCdSubFamilia
' fields, which ConsultarUltimaRefCreada reads to show the last reference created for that pair
' while adding an article. Several handlers share NavigationUtilidades page indices: 0 shows
' movements, 1 the zoomed image, 3 profitability, and 4 is the page they switch back to. Toggle
' buttons keep their on/off state only in their background colour, LimeGreen meaning active.
' CrearImagenMINI takes picImage through rendering, scaling by the two Redimensionar overloads and
' storage as a thumbnail.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The family code must be stored before ConsultarUltimaRefCreada runs, because the query reads
    ''' sCdFamilia. The subfamily picker is enabled and opened right away so the user moves through
    ''' the cascade, except in CONSULTAS mode.
    ''' </summary>
    Private Sub slueFamilias_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueFamilias.QueryCloseUp
        sCdFamilia = slueViewFamilias.GetFocusedRowCellValue("strCdFamilia")
        slueSubFamilias.Enabled = True
        ConsultarUltimaRefCreada()
        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
            slueSubFamilias.ShowPopup()
        End If
    End Sub
    ''' <summary>
    ''' Closes the cascade: it stores the subfamily code, refreshes the last-reference label for the
    ''' new family/subfamily pair, calls BloquearDesbloquearTodo on the whole form, and moves focus
    ''' to the reference box outside CONSULTAS mode.
    ''' </summary>
    Private Sub slueSubFamilias_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueSubFamilias.QueryCloseUp
        sCdSubFamilia = slueViewSubFamilias.GetFocusedRowCellValue("strCdSubFamilia")
        ConsultarUltimaRefCreada()
        objFunciones.BloquearDesbloquearTodo(Me, True)
        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then txtReferencia.Focus()
    End Sub
    ''' <summary>
    ''' Stores the statistical-part code and refreshes the last-reference label. The query uses only
    ''' family and subfamily, so the label shows the same result as before.
    ''' </summary>
    Private Sub sluePartEstad_Closed(sender As Object, e As ClosedEventArgs) Handles sluePartEstad.Closed
        sCdPartEstad = slueViewPartEstad.GetFocusedRowCellValue("strCdPartEstad")
        ConsultarUltimaRefCreada()
        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
            txtReferencia.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Does anything only in ALTAS mode. In every other mode the label keeps whatever it showed
    ''' before.
    ''' </summary>
    Private Sub ConsultarUltimaRefCreada()
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
            ' Quotes are doubled so a code such as O'K stays inside the literal. The sort is on
            ' the text column, so "A9" ranks above "A10" and is the one shown.
            Dim sSql As String = "SELECT TOP (1) strReferencia, strDescripcion FROM Articulos WHERE strCodFamilia = '" & Replace(sCdFamilia, "'", "''") & "' AND strCodSubFamilia = '" & Replace(sCdSubFamilia, "'", "''") & "' ORDER BY strReferencia DESC"
            Dim dtRef As DataTable = objFunciones.LlenarDataTable(sSql)
            ' With no article yet in this family/subfamily pair, the label is cleared and hidden,
            ' not left showing a previous pair.
            If dtRef.Rows.Count >= 1 Then
                Dim drRef As DataRow = dtRef.Rows(0)
                lblUltimaRef.Caption = "ÚLTIMO CÓDIGO:  " & UCase(drRef("strDescripcion")) & "  -  " & UCase(drRef("strReferencia"))
                lblUltimaRef.Visible = True
                lblUltimaRef.Appearance.BackColor = Color.LimeGreen
                lblUltimaRef.Appearance.ForeColor = Color.White
            Else
                lblUltimaRef.Caption = ""
                lblUltimaRef.Visible = False
            End If
        End If
    End Sub
    Private Sub picImage_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Events.PopupMenuShowingEventArgs) Handles picImage.PopupMenuShowing

    End Sub
    ''' <summary>
    ''' The WHERE text and the three properties must agree, because both identify the same article
    ''' gallery: type and document number are both 'Articulo', and the reference comes from
    ''' txtReferencia.
    ''' </summary>
    Private Sub CargarImagenes()
        Dim strWhereImg As String = " WHERE sTipoDoc='Articulo' AND strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "' AND strNumDocumento='Articulo' "
        Dim frmImages As New frmGaleriaImagenes
        CtlGaleriaImagenes1.strReferencia = txtReferencia.Text
        CtlGaleriaImagenes1.sTipoDoc = "Articulo"
        CtlGaleriaImagenes1.sNumDocumento = "Articulo"
        CtlGaleriaImagenes1.CargaImagenes(strWhereImg)
    End Sub
    ''' <summary>
    ''' Opens the evolution form as an MDI child. It is shown first, and Evolucion runs last, after
    ''' the reference, warehouse, description and nAlma have been assigned.
    ''' </summary>
    Private Sub nbEvolucion_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEvolucion.ElementClick
        Dim frmEvolucion As New frmEvolucionRef
        frmEvolucion.MdiParent = frmPrincipal
        frmEvolucion.Show()
        frmEvolucion.CargarReferencias()
        frmEvolucion.sReferencia = txtReferencia.Text
        frmEvolucion.slueRef.EditValue = txtReferencia.Text
        frmEvolucion.slueAlmacen.EditValue = slueAlmacen.EditValue
        frmEvolucion.txtDescripcion.Text = txtDescripcion.Text
        frmEvolucion.nAlma = slueAlmacen.EditValue
        frmEvolucion.Evolucion()
    End Sub
    ''' <summary>
    ''' Switches the utilities pane to the movements page (index 0) and then loads the linked data.
    ''' </summary>
    Private Sub CtlBarraMtoArticulos1_ClickMovimientos() Handles CtlBarraMtoArticulos1.ClickMovimientos
        NavigationUtilidades.SelectedPageIndex = 0
        CargarDatosVinculados()
    End Sub
    ''' <summary>
    ''' Compra/venta articles are turned away with a message. Otherwise the shared frmAlmacenEAN2
    ''' instance is filled and shown.
    ''' </summary>
    Private Sub nbAlmacen_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAlmacen.ElementClick
        If chkCompraVenta.Checked = True Then
            objMsgBoxVoz.Show("Los Artículos de Compra / Venta no se pueden Consultar desde Aquí" & vbCrLf & "Abra el Almacen de Códigos de Barras desde la el Tab  Almacen", False, False, False, "", "")
        Else
            ' AltaAlmacen runs with the selected warehouse and reference before the barcode form
            ' is loaded.
            objFunciones.AltaAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
            frmAlmacenEAN2.MdiParent = frmPrincipal
            frmAlmacenEAN2.txtDescripcion.Text = txtDescripcion.Text
            frmAlmacenEAN2.sFamilia = slueFamilias.EditValue
            frmAlmacenEAN2.sSubFamilia = slueSubFamilias.EditValue
            frmAlmacenEAN2.chkSoloRefConfirmCant.Checked = chkConfirCantLaser.Checked
            frmAlmacenEAN2.slueAlmacen.EditValue = slueAlmacen.EditValue
            ' The medium-size photo is read from ArticulosImagen.imgFoto for this reference and
            ' shown in the barcode form's picture box.
            frmAlmacenEAN2.picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", txtReferencia.Text, NumTipoDato.Text, NumTipoDatoImagen.Med, "")
            If chkConfirCantLaser.Checked = True Then
                frmAlmacenEAN2.rgOpciones.SelectedIndex = 1
            End If
            If chkCompraVenta.Checked = True Then
                frmAlmacenEAN2.rgOpciones.SelectedIndex = 2
            End If
            frmAlmacenEAN2.picImage.Visible = True
            ' Label, description and search text are set after Show, and
            ' CargarEanReferencia(False) runs after them, so the search box already holds the
            ' reference when the load starts.
            frmAlmacenEAN2.Show()
            frmAlmacenEAN2.lblRef.Text = txtReferencia.Text
            frmAlmacenEAN2.txtDescripcion.Text = txtDescripcion.Text
            frmAlmacenEAN2.scBuscar.Text = txtReferencia.Text
            frmAlmacenEAN2.CargarEanReferencia(False)
            frmAlmacenEAN2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The button's colour is its toggle state. If it is not LimeGreen, the movements page opens
    ''' and the button is marked green. If it is green, the pane returns to page 4.
    ''' </summary>
    Private Sub nbMovimientos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbMovimientos.ElementClick
        If nbMovimientos.Appearance.BackColor <> Color.LimeGreen Then
            NavigationUtilidades.SelectedPageIndex = 0
            nbMovimientos.Appearance.BackColor = Color.LimeGreen
            nbMovimientos.Appearance.ForeColor = Color.White
            ControlCargaMovimientos()
        Else
            ' Colours are restored only for the Calmness and Sharpness palettes. Under any other
            ' palette the button stays LimeGreen, so the next click takes this branch again.
            NavigationUtilidades.SelectedPageIndex = 4
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
                nbMovimientos.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbMovimientos.Appearance.BackColor = Color.Transparent
                nbMovimientos.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as the movements toggle, but keyed on the bar's aceRentabilidad colour.
    ''' Sales for the reference are loaded into page 3 before the pane switches to it.
    ''' </summary>
    Private Sub CtlBarraMtoArticulos1_ClickRentabilidad() Handles CtlBarraMtoArticulos1.ClickRentabilidad
        If CtlBarraMtoArticulos1.aceRentabilidad.Appearance.Normal.BackColor <> Color.LimeGreen Then
            CtlRentabilidad1.VentasRef(txtReferencia.Text)
            NavigationUtilidades.SelectedPageIndex = 3
            CtlBarraMtoArticulos1.aceRentabilidad.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoArticulos1.aceRentabilidad.Appearance.Normal.ForeColor = Color.White
        Else
            NavigationUtilidades.SelectedPageIndex = 4
            CtlBarraMtoArticulos1.aceRentabilidad.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMtoArticulos1.aceRentabilidad.Appearance.Normal.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Colours the stock box by sign: grey for 0, red for negative, green for positive. An empty
    ''' box is first set to 0, so CInt never gets an empty string.
    ''' </summary>
    Private Sub txtStockReal_TextChanged(sender As Object, e As EventArgs) Handles txtStockReal.TextChanged
        If txtStockReal.Text = "" Then txtStockReal.EditValue = 0
        Select Case CInt(txtStockReal.EditValue)
            Case 0
                txtStockReal.BackColor = Color.WhiteSmoke
            Case Is < 0
                txtStockReal.BackColor = Color.Red
            Case Is > 0
                txtStockReal.BackColor = Color.LimeGreen
        End Select
    End Sub
    ''' <summary>
    ''' Shows or hides all nine lookup-maintenance buttons together, one flag for the group.
    ''' </summary>
    Private Sub EnciendeBotones(bMostrar As Boolean)
        btnFamilias.Visible = bMostrar
        btnSubFamilias.Visible = bMostrar
        btnGrupoRef.Visible = bMostrar
        btnSubGrupoRef.Visible = bMostrar
        btnTipoCli.Visible = bMostrar
        btnAlias.Visible = bMostrar
        btnProveedor.Visible = bMostrar
        btnPartEstad.Visible = bMostrar
        btnTipoIva.Visible = bMostrar
    End Sub
    ''' <summary>
    ''' Shows or hides the four navigation elements that open related data for the current article.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        nbAlmacen.Visible = bMostrar
        nbMovimientos.Visible = bMostrar
        nbEvolucion.Visible = bMostrar
        nbHistoProves.Visible = bMostrar
    End Sub
    ''' <summary>
    ''' Leaves the zoom page and returns to page 4.
    ''' </summary>
    Private Sub picImagenZoom_DoubleClick(sender As Object, e As EventArgs) Handles picImagenZoom.DoubleClick
        NavigationUtilidades.SelectedPageIndex = 4
    End Sub
    ''' <summary>
    ''' Copies the current photo to the zoom box before switching to page 1, so the zoom always
    ''' shows the latest picImage.
    ''' </summary>
    Private Sub picImage_DoubleClick(sender As Object, e As EventArgs) Handles picImage.DoubleClick
        picImagenZoom.Image = picImage.Image
        NavigationUtilidades.SelectedPageIndex = 1
    End Sub
    ''' <summary>
    ''' Each movements handler follows the same pattern: it sets sFiltro on the detail table of one
    ''' sales document type (quotes, orders, delivery notes, invoices), filtered by the current
    ''' reference, then calls that type's loader. The filter must be set before the loader runs.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
        CtlMovimientos1.sFiltro = " WHERE ConPreClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PresupuestoV()
    End Sub
    Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
        CtlMovimientos1.sFiltro = " WHERE ConPedClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PedidoV()
    End Sub
    Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
        CtlMovimientos1.sFiltro = " WHERE ConAlbClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.AlbaranV()
    End Sub
    Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
        CtlMovimientos1.sFiltro = " WHERE ConFacClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.FacturaV()
    End Sub
    ''' <summary>
    ''' Purchase side of the same pattern, using the supplier tables.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreC() Handles CtlMovimientos1.ClickPreC
        CtlMovimientos1.sFiltro = " WHERE ConPreProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PresupuestoC()
    End Sub
    Private Sub CtlMovimientos1_ClickPedC() Handles CtlMovimientos1.ClickPedC
        CtlMovimientos1.sFiltro = " WHERE ConPedProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PedidoC()
    End Sub
    Private Sub CtlMovimientos1_ClickAlbC() Handles CtlMovimientos1.ClickAlbC
        CtlMovimientos1.sFiltro = " WHERE ConAlbProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.AlbaranC()
    End Sub
    Private Sub CtlMovimientos1_ClickFacC() Handles CtlMovimientos1.ClickFacC
        CtlMovimientos1.sFiltro = " WHERE ConFacProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.FacturaC()
    End Sub
    ''' <summary>
    ''' Volume is height × width × depth, recomputed whenever any of the three boxes loses focus,
    ''' but only in ALTAS or EDITAR mode. For example, 2 × 3 × 4 gives 24.
    ''' </summary>
    Private Sub txtAltoVol_LostFocus(sender As Object, e As EventArgs) Handles txtAltoVol.LostFocus
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Or CtlBarraMtoArticulos1.ModoBarra = "EDITAR" Then
            txtVolumen.EditValue = txtAltoVol.EditValue * txtAnchoVol.EditValue * txtProfundoVol.EditValue
        End If
    End Sub
    Private Sub txtAnchoVol_LostFocus(sender As Object, e As EventArgs) Handles txtAnchoVol.LostFocus
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Or CtlBarraMtoArticulos1.ModoBarra = "EDITAR" Then
            txtVolumen.EditValue = txtAltoVol.EditValue * txtAnchoVol.EditValue * txtProfundoVol.EditValue
        End If
    End Sub
    Private Sub txtProfundoVol_LostFocus(sender As Object, e As EventArgs) Handles txtProfundoVol.LostFocus
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Or CtlBarraMtoArticulos1.ModoBarra = "EDITAR" Then
            txtVolumen.EditValue = txtAltoVol.EditValue * txtAnchoVol.EditValue * txtProfundoVol.EditValue
        End If
    End Sub
    ''' <summary>
    ''' Consumibles can be ticked only while laser quantity confirmation is on.
    ''' </summary>
    Private Sub ChkConfirCantLaser_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfirCantLaser.CheckedChanged
        If chkConfirCantLaser.Checked = True Then
            chkConsumibles.Enabled = True
        Else
            chkConsumibles.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs only when the article itself is neither a lot nor a pack. For every lot row that
    ''' contains this reference, it reprices the row from Tarifa 1 and then rewrites the owning lot
    ''' article's Tarifa 1 as the sum of its rows.
    ''' </summary>
    Private Sub ActualizarPreciosLotes()
        If chkLote.Checked = False And chkPack.Checked = False Then
            objFunciones.AltaAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
            Dim sSql As String = "SELECT nIdLote, strLote, strReferencia FROM Lotes WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "'"
            Dim dtLotes As DataTable = objFunciones.LlenarDataTable(sSql)
            If dtLotes.Rows.Count > 0 Then
                Dim drLotes As DataRow = dtLotes.Rows(0)
                For Each drLotes In dtLotes.Rows
                    ' The three updates must run in this order: set the price, then amount = price
                    ' × quantity, then subtract the discount percentage. For example, price 10,
                    ' quantity 3 and discount 10 give 30, then 27.
                    sSql = "UPDATE Lotes SET numPrecio=" & objFunciones.PuntosXComas(txtTarifa1.EditValue, False) & " WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "' AND nIdLote=" & drLotes("nIdLote")
                    objFunciones.ExecuteSql(sSql)
                    sSql = "UPDATE Lotes SET numImporte =numPrecio*numcantidad  WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "' AND nIdLote=" & drLotes("nIdLote")
                    objFunciones.ExecuteSql(sSql)
                    sSql = "UPDATE Lotes SET numImporte =numImporte-(numImporte * numDto / 100)  WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "' AND nIdLote=" & drLotes("nIdLote")
                    objFunciones.ExecuteSql(sSql)
                    ' The total is taken over every row of the same lot, not only this reference's
                    ' rows, so other components' amounts count toward the lot price.
                    sSql = "SELECT SUM(numImporte) AS nImporte FROM Lotes WHERE strLote = '" & Replace(drLotes("strLote").ToString(), "'", "''") & "'"
                    Dim dtSumImp As DataTable = objFunciones.LlenarDataTable(sSql)
                    If dtSumImp.Rows.Count > 0 Then
                        Dim drSumImp As DataRow = dtSumImp.Rows(0)
                        ' The lot code is used as the article reference, so the lot's own article
                        ' record gets the summed amount as its Tarifa 1.
                        sSql = "UPDATE Articulos SET numTarifa1=" & objFunciones.PuntosXComas(drSumImp("nImporte"), False) & " WHERE strReferencia ='" & Replace(drLotes("strLote").ToString(), "'", "''") & "'"
                        objFunciones.ExecuteSql(sSql)
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' The three price-inclusion options act as one exclusive choice. Ticking one clears the other
    ''' two. Clearing raises their handlers, but those act only when Checked is True, so there is no
    ''' loop.
    ''' </summary>
    Private Sub chkIncluirPreArtiLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirPreArtiLote.CheckedChanged
        If chkIncluirPreArtiLote.Checked = True Then
            chkIncluirPreLote.Checked = False
            chkIncluirTodosPreLote.Checked = False
        End If
    End Sub
    Private Sub chkIncluirPreLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirPreLote.CheckedChanged
        If chkIncluirPreLote.Checked = True Then
            chkIncluirPreArtiLote.Checked = False
            chkIncluirTodosPreLote.Checked = False
        End If
    End Sub
    Private Sub chkIncluirTodosPreLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirTodosPreLote.CheckedChanged
        If chkIncluirTodosPreLote.Checked = True Then
            chkIncluirPreArtiLote.Checked = False
            chkIncluirPreLote.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Gallery images are loaded only when the pane is on page 1.
    ''' </summary>
    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click
        If TabPane.SelectedPageIndex = 1 Then
            CargarImagenes()
        End If
    End Sub
    ''' <summary>
    ''' The QR control is hidden while the memo is empty and always receives the memo text.
    ''' </summary>
    Private Sub memCodigoQR_TextChanged(sender As Object, e As EventArgs) Handles memCodigoQR.TextChanged
        If memCodigoQR.Text = "" Then
            bccQR.Visible = False
        Else
            bccQR.Visible = True
        End If
        bccQR.Text = memCodigoQR.Text
    End Sub
    ''' <summary>
    ''' Builds a thumbnail from picImage and stores it in ArticulosImagen.imgFotoMINI for the
    ''' current reference. Any exception along the way ends in the single error message.
    ''' </summary>
    Private Sub CrearImagenMINI()
        imgMini.Properties.SizeMode = PictureSizeMode.Squeeze
        imgMini.Properties.BorderStyle = BorderStyles.Default
        Try
            imgMini.Image = picImage.Image
            ' Lets the control repaint with the Squeeze size mode before DrawToBitmap captures it,
            ' so the capture is the control as displayed, not the raw photo.
            Application.DoEvents()
            If imgMini.Image Is Nothing = False Then
                Dim ImagenMini As System.Drawing.Image
                Dim nCont As Long
                nCont = objFunciones.Contador("Ima", "A")
                ' The capture has the control's pixel size. A zero-sized control makes the Bitmap
                ' constructor throw, which the Catch turns into the message.
                Dim Img As New System.Drawing.Bitmap(imgMini.Width, imgMini.Height)
                imgMini.DrawToBitmap(Img, New Rectangle(0, 0, imgMini.Width, imgMini.Height))
                Img.Save("C:\Temp\ImagenLinea" & nCont & ".jpg")
                Img.Dispose()
                Dim fs2 As New System.IO.FileStream("C:\Temp\ImagenLinea" & nCont & ".jpg", IO.FileMode.Open)
                ImagenMini = System.Drawing.Image.FromStream(fs2)
                ImagenMini.Dispose()
                fs2.Close()
                Dim Bmp As System.Drawing.Image
                Bmp = Nothing
                Dim myFileStream As New System.IO.FileStream("C:\Temp\ImagenLinea" & nCont & ".jpg", System.IO.FileMode.Open, IO.FileAccess.Read, System.IO.FileShare.Read)
                Bmp = System.Drawing.Bitmap.FromFile("C:\Temp\ImagenLinea" & nCont & ".jpg")
                Dim ALTO As Single
                Dim ANCHO As Single
                Dim Porcentaje As Single
                Dim AlmacenaImagen As System.Drawing.Image
                AlmacenaImagen = System.Drawing.Image.FromStream(myFileStream)
                ANCHO = AlmacenaImagen.Width
                ALTO = AlmacenaImagen.Height
                AlmacenaImagen.Dispose()
                ' Porcentaje is a percentage that brings the height to 95 pixels, since ALTO ×
                ' (9500 / ALTO) / 100 = 95. For example, ALTO 190 gives 50, so the image is
                ' halved.
                Porcentaje = 9500 / ALTO
                myFileStream.Close()
                myFileStream = Nothing
                Dim BmpOriginal As System.Drawing.Image = Bmp
                ' The call has three arguments, so it goes to the percentage overload. Porcentaje
                ' is converted to Integer there, so 50.0 becomes 50.
                Bmp = Redimensionar(Bmp, Porcentaje, Porcentaje)
                BmpOriginal.Dispose()
                ' A new counter value is used here, so the thumbnail is saved under its own name
                ' and the first file is left as it is.
                nCont = objFunciones.Contador("Ima", "A")
                Bmp.Save("C:\Temp\ImagenLinea" & nCont & ".jpg")
                Bmp.Dispose()
                ' Loading through a MemoryStream of the file bytes leaves no lock on the temp
                ' file, unlike loading from the file directly.
                imgMini.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes("C:\Temp\ImagenLinea" & nCont & ".jpg")))
                ' Saves the thumbnail with the same reference key as the main photo, under column
                ' imgFotoMINI.
                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", 1, imgMini.Image, txtReferencia.Text, imgMini.ToolTipTitle)
            End If
        Catch ex As Exception
            objMsgBoxVoz.Show("Problemas al Crear la Imagen Miniatura", False, False, False, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Turns percentages into pixel sizes. For example, a 200 × 100 image at 50 % becomes 100 × 50.
    ''' The source's horizontal DPI is used for both axes of the result.
    ''' </summary>
    Private Function Redimensionar(ByVal image As System.Drawing.Image,
    ByVal SizeHorizontalPercent As Integer,
    ByVal SizeVerticalPercent As Integer) _
    As System.Drawing.Image
        Dim Width As Integer = CInt(image.Width * SizeHorizontalPercent / 100)
        Dim Height As Integer = CInt(image.Height * SizeVerticalPercent / 100)
        Dim Resolution As Integer = Convert.ToInt32(image.HorizontalResolution)
        Return Redimensionar(image, Width, Height, Resolution)
    End Function
    ''' <summary>
    ''' Draws the source scaled into a 32-bit bitmap with bicubic interpolation, encodes it as JPEG
    ''' and returns a new image decoded from that data. The returned image does not depend on the
    ''' bitmap that the Using block disposes.
    ''' </summary>
    Private Function Redimensionar(ByVal Imagen As System.Drawing.Image, ByVal Ancho As Integer,
    ByVal Alto As Integer, ByVal resolucion As Integer) As System.Drawing.Image
        'Crear mapa de bits.
        Using bmp As New System.Drawing.Bitmap(Ancho, Alto,
        System.Drawing.Imaging.PixelFormat.Format32bppRgb)
            'Asigna al mapa de bits la resolución de la imagen original.
            bmp.SetResolution(CSng(resolucion), CSng(resolucion))
            'Crear el graphics con el mapa de bits.
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                'Preservar la calidad de la imagen original.
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                'Agregar el bitmap creado en el Graphics.
                g.DrawImage(Imagen, New Rectangle(0, 0, Ancho, Alto), New Rectangle(0, 0, Imagen.Width, Imagen.Height), GraphicsUnit.Pixel)
                'Convertir el mapa de bits y retornarlo como imagen.
                Dim stream As New System.IO.MemoryStream
                ' The memory stream is left open because GDI+ needs the stream behind an image
                ' from FromStream to stay alive for that image's lifetime.
                bmp.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
                'Retormamos la imagen
                Imagen = System.Drawing.Bitmap.FromStream(stream)
            End Using
        End Using
        'Retornamos la imagen en el return
        Return Imagen
    End Function
End Class
