' Handles the entry of one line on the purchase-order form and the turning of the order into an
' albarán. txtReferencia_KeyDown resolves what the user typed into an article reference by trying
' search rules in a fixed order: reference, supplier reference or model, description, then alias.
' One match goes to InformacionRef; several open a picker. The quantity, price and discount boxes
' recompute txtImporte on Enter, and btnOK runs AceptarLinea. AceptarLinea reads
' struControlArticulo to enforce the purchase minimum and to log price or discount changes, clears
' those real values, stores the line and empties the inputs. A special-price breakdown is also
' computed here.
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Validates the line held in the edit boxes and, if every check passes, stores it through
    ''' AltasLineasDetalle, expands a lot's composition, refreshes the grid and clears the inputs.
    ''' bInfoProcesos adds progress messages to lstProcesos; bNoMostrarDetalles skips the first grid
    ''' refresh and the totals. A failed check shows a message, focuses the offending box and
    ''' returns with nothing stored and struControlArticulo unchanged.
    ''' </summary>
    Public Sub AceptarLinea(Optional ByVal bInfoProcesos As Boolean = False, Optional ByVal bNoMostrarDetalles As Boolean = False)
        Dim strRef As String

        ' The number used in the change log falls back to objFunciones.UsuarioNum when the
        ' document has no number yet, so an incident can be logged before the document is saved.
        Dim strNumDocumentoPadre As String
        If txtNumeroDoc.Text = "" Then
            strNumDocumentoPadre = objFunciones.UsuarioNum
        Else
            strNumDocumentoPadre = txtNumeroDoc.Text
        End If

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False)
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A zero quantity becomes one before any check, so the minimum-purchase test sees 1.
        ' Example: quantity 0 with a minimum of 3 becomes 1 and is then rejected.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        ' A discount without a price is dropped, so a line priced at 0 is always checked with a 0%
        ' discount.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        'Aver si la referencia existe
        strRef = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text)
        ' An empty result from Vinculo counts as an unknown reference, and the line is rejected.
        If strRef = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe ",, False, False, "Introduzca una Referencia Válida")
            txtReferencia.Focus()
            Exit Sub
        End If

        'Comprobar Mínimos de Compra
        If struControlArticulo.bMinCompra Then
            ' The minimum applies only when the article flag is set and the minimum is positive,
            ' and a quantity equal to it passes. Example: with a minimum of 10, quantity 9 is
            ' rejected and quantity 10 is accepted.
            If struControlArticulo.nMinimoCompra > 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoCompra Then
                    objMsgBoxVoz.Show("No se Pueden Comprar Cantidades Menores a la del Mínimo de Compra",, False, False)
                    txtCantidad.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' For rental companies, an article marked bNoAplicarCoef unchecks chkAplicarCoef before
        ' the line is stored, overriding what the user chose.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            If struControlArticulo.bNoAplicarCoef Then
                chkAplicarCoef.Checked = False
            End If
        End If

        ' Price and discount are compared with the real values kept in struControlArticulo, and
        ' each value that differs writes its own incident, so changing both writes two. Example:
        ' real price 12 typed as 10 logs "Precio: 12 por 10".
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                Dim strInfo As String
                strInfo = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", strNumDocumentoPadre, strInfo)
            End If

            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                Dim strInfo As String
                strInfo = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", strNumDocumentoPadre, strInfo)
            End If
        End If
        ' Clearing the real values after logging and before storing stops this article's values
        ' from being compared against a later line.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0

        Dim strNumDocumento As String
        If txtNumeroDoc.Text <> "" Then
            strNumDocumento = txtNumeroDoc.Text
        Else
            strNumDocumento = objFunciones.UsuarioNum
        End If

        ' The line is stored first. The lot composition is loaded afterwards from the same edit
        ' boxes, so BorrarDatos must stay at the end.
        AltasLineasDetalle("", bInfoProcesos)

        If chkLote.EditValue = True Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Cargando Composición del Lote " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 ' Seleccionar el último elemento para hacer scroll
                ' DoEvents lets lstProcesos repaint with the new message before the lot load
                ' starts.
                Application.DoEvents()
            End If

            CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False, bInfoProcesos)
        End If
        ' The group and subgroup chosen for this line are cleared so that they do not carry over
        ' to the next one.
        sGrupoRef = ""
        sSubGrupoRef = ""

        If bNoMostrarDetalles = False Then
            MostrarDetalles()
        End If
        ' With line moving active, lines are renumbered and the grid is reloaded with the order
        ' column visible and sorted ascending. Focus then returns to nPosicionnNumLineaDocumento.
        ' This reload runs even when bNoMostrarDetalles is True.
        If bMoverLineasActivado Then
            RenumerarLineas(True)
            MostrarDetalles()
            GridDetallesView.Columns.Item(OrderFieldName).Visible = True
        End If
        If bMoverLineasActivado Then
            GridDetallesView.Columns.Item(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns.Item(OrderFieldName).Visible = True
        End If
        If bMoverLineasActivado Then GridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
        If bNoMostrarDetalles = False Then
            MostrarTotales()
        End If
        ' The inputs are cleared only after every step that reads txtReferencia, txtCantidad or
        ' the other boxes has run.
        BorrarDatos()
        txtReferencia.Focus()

    End Sub

    ''' <summary>
    ''' Runs AceptarLinea with progress messages and a grid refresh, showing navigation page 6 while
    ''' it works and page 0 afterwards. txtCantidad_KeyDown in TPV mode and
    ''' slueCoeficientes_QueryCloseUp also call this handler directly.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' The button is disabled first because DoEvents here and inside AceptarLinea could
        ' otherwise let a second click start another line.
        btnOK.Enabled = False
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        ' DoEvents repaints the page switch and the cleared list before the work begins.
        Application.DoEvents()
        GridHisto.Visible = False

        AceptarLinea(True, False)

        NavigationFrameDetalle.SelectedPageIndex = 0
        ' AceptarLinea returns normally even when a check fails, so the button is enabled again on
        ' both paths.
        btnOK.Enabled = True
        txtReferencia.Focus()

    End Sub

    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

    ''' <summary>
    ''' On Enter, a missing reference sends focus back to txtReferencia, and empty price or discount
    ''' boxes are set to 0 so that CalculaImporte receives numbers. Focus then moves to btnOK. Space
    ''' opens frmFormulaDto, which supplies the discount and a formula kept in sFormulaDto.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia",, False, False)
                txtReferencia.Focus()
                Exit Sub
            End If
            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If
            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If

            ' An article flagged bSinDto keeps a 0 discount whatever was typed.
            If struControlArticulo.bSinDto Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If
        If e.KeyCode = Keys.Space Then
            Dim frmForm As New Auxiliares.frmFormulaDto
            frmForm.ShowDialog()
            txtPorDto.EditValue = frmForm.txtDtoReal.EditValue
            sFormulaDto = frmForm.txtFormula.Text
            ' Both values are read from the dialog before Dispose releases it.
            frmForm.Dispose()
        End If

    End Sub


    ''' <summary>
    ''' Enter recomputes txtImporte from price, quantity and discount but, unlike the discount box,
    ''' leaves focus where it is.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If
            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

        End If

    End Sub

    ''' <summary>
    ''' Enter turns a zero quantity into 1 and recomputes txtImporte. In TPV mode (bModoTPV) it also
    ''' accepts the line at once, skipping the price and discount boxes.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown

        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1

            End If
            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If
            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

            If objConfiguracion.struConfiUsuarios.bModoTPV Then
                btnOK.Focus()
                btnOK_Click(sender, e)

            End If
        End If

    End Sub


    ''' <summary>
    ''' All four lookup popups pass their event to the same objFunciones.sluePopupIntro handler.
    ''' </summary>
    Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)

    End Sub

    ''' <summary>
    ''' The description is taken from whatever row has focus in the popup view when it is about to
    ''' close, and focus then moves on to the quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' With a reference entered, choosing a coefficient row copies its numDia into txtDiasAlq and
    ''' accepts the line immediately. With no reference, nothing happens.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Leaving txtDiasAlq sets the coefficient lookup to the same value, keeping the two controls
    ''' in step in both directions.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus

        slueCoeficientes.EditValue = txtDiasAlq.EditValue

    End Sub

    ''' <summary>
    ''' On Enter, resolves the typed text into an article. Each Busquedas row for Articulos turns a
    ''' rule on (bActivo) and picks contains or starts-with matching (sContiene). A rule that
    ''' decides exits; a rule with no match falls through to the next. F7 and other keys do nothing,
    ''' and Enter on an empty box only refocuses it.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown

        Dim strResul As String
        Dim strSql As String
        Dim dtDat1 As DataTable
        Dim dtRw As DataRow
        Dim dtDat2 As DataTable
        Dim dtRw1 As DataRow
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.F7 Then
            Exit Sub
        End If
        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then

            ' The text is cleaned by CaracterNoValido and written back before any query, so every
            ' search and the picker use the cleaned value.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)

            strSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dtDat1 = objFunciones.LlenarDataTable(strSql)
            ' Reference rule: one match goes to InformacionRef, and several open
            ' frmBusquedaArtiDocs seeded with the text, after which grid and totals are refreshed.
            ' No match falls through. Example: with sContiene True, "AB" matches every reference
            ' containing AB.
            If dtDat1.Rows.Count > 0 Then
                dtRw = dtDat1.Rows(0)
                If dtRw("bActivo") = True Then
                    If dtRw("sContiene") = True Then
                        ' Single quotes are doubled so that the typed text stays inside the SQL
                        ' string literal.
                        strSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        strSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"

                    End If
                    dtDat2 = objFunciones.LlenarDataTable(strSql)
                    If dtDat2.Rows.Count > 0 Then
                        dtRw1 = dtDat2.Rows(0)
                        If dtDat2.Rows.Count = 1 Then
                            InformacionRef(dtRw1("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim frmCopiaDoc As New frmBusquedaArtiDocs
                            frmCopiaDoc.frm = Me
                            frmCopiaDoc.scBuscarAltas.Text = txtReferencia.Text
                            frmCopiaDoc.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If

                    End If
                End If
            End If

            strSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtDat1 = objFunciones.LlenarDataTable(strSql)
            ' Supplier-reference rule. With sContiene False, two exact lookups run, first on the
            ' field named in sCampo and then on strModelo, and the first non-empty result replaces
            ' the box text. With sContiene True, a single query matches strRefProve containing the
            ' text or strModelo equal to it. Only exactly one match is used there, and several
            ' matches fall through with no picker.
            If dtDat1.Rows.Count > 0 AndAlso dtDat1.Rows(0)("bActivo") = True Then
                dtRw = dtDat1.Rows(0)

                If dtRw("sContiene") = False Then
                    strResul = objFunciones.Vinculo("Articulos", "strReferencia", dtRw("sCampo"), txtReferencia.Text)
                    If strResul <> "" Then
                        txtReferencia.Text = strResul
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                    strResul = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text)
                    If strResul <> "" Then
                        txtReferencia.Text = strResul
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If

                Else
                    strSql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%' OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"
                    dtDat2 = objFunciones.LlenarDataTable(strSql)
                    If dtDat2.Rows.Count > 0 Then
                        dtRw1 = dtDat2.Rows(0)

                        If dtDat2.Rows.Count = 1 Then
                            InformacionRef(dtRw1("strReferencia"), False)
                            Exit Sub
                        End If

                    End If
                End If
            End If

            ' Description rule, shaped like the reference rule: one match is taken, several open
            ' the picker, none falls through.
            strSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtDat1 = objFunciones.LlenarDataTable(strSql)
            If dtDat1.Rows.Count > 0 Then
                dtRw = dtDat1.Rows(0)
                If dtRw("bActivo") = True Then
                    If dtRw("sContiene") = True Then
                        strSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        strSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"

                    End If
                    dtDat2 = objFunciones.LlenarDataTable(strSql)
                    If dtDat2.Rows.Count > 0 Then
                        dtRw1 = dtDat2.Rows(0)

                        If dtDat2.Rows.Count = 1 Then
                            InformacionRef(dtRw1("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim frmCopiaDoc As New frmBusquedaArtiDocs
                            frmCopiaDoc.frm = Me
                            frmCopiaDoc.scBuscarAltas.Text = txtReferencia.Text
                            frmCopiaDoc.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()

                            txtCantidad.Focus()
                            Exit Sub
                        End If

                    End If
                End If
            End If

            ' The alias rule needs no Busquedas row and always matches by prefix. If it finds
            ' nothing, the typed text stays in the box and nothing else happens.
            strSql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
            dtDat1 = objFunciones.LlenarDataTable(strSql)

            If dtDat1.Rows.Count = 1 Then
                dtRw = dtDat1.Rows(0)
                txtReferencia.Text = dtRw("sReferencia")
                InformacionRef(txtReferencia.Text, False)
            Else
                If dtDat1.Rows.Count > 1 Then ' varios articulos con el mismo alias
                    ' frmSelecAlias receives txtReferencia itself, so the reference it writes
                    ' there is what InformacionRef then reads.
                    Dim frmSelec As New frmSelecAlias
                    frmSelec.sAlias = txtReferencia.Text
                    frmSelec.txtReferencia = txtReferencia
                    frmSelec.ShowDialog()
                    InformacionRef(txtReferencia.Text, False)
                End If
            End If
        Else
            Exit Sub

        End If
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub


    ''' <summary>
    ''' Opens the same article picker as a multi-match search but with no seed text, then refreshes
    ''' grid and totals.
    ''' </summary>
    Private Sub cmdF7Ref_Click(sender As Object, e As EventArgs) Handles cmdF7Ref.Click


        Dim frmCopiaDoc As New frmBusquedaArtiDocs
        frmCopiaDoc.frm = Me
        frmCopiaDoc.ShowDialog()
        MostrarDetalles()
        MostrarTotales()

        txtCantidad.Focus()

    End Sub


    ''' <summary>
    ''' Choosing a warehouse shows the history of the current reference in that warehouse, and is
    ''' ignored when no reference is entered.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)

        End If
    End Sub

    ''' <summary>
    ''' Leaving any of the three special amount boxes recomputes the whole breakdown.
    ''' </summary>
    Private Sub txtImpoMATesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoMATesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoPEResp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()

    End Sub

    Private Sub txtImpoTRANSesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()

    End Sub

    Private Sub CalcularPreciosEspeciales()

        ' The special base is materials plus labour plus transport. A base of zero sets VAT,
        ' surcharge and total to zero.
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue

        ' Example: a base of 100 gives 21 on the second line. With "Recargo" a further 5.2 is
        ' added, for a total of 126.2; otherwise the total is 121.
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = txtBIesp.EditValue * 21 / 100
            txtIVAesp.EditValue = txtBIesp.EditValue * 21 / 100

            ' The extra charge applies only when cboRegiIva shows exactly "Recargo".
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = txtBIesp.EditValue * 5.2 / 100
            Else
                txtREesp.EditValue = 0
            End If
            txtImpTotalesp.EditValue = txtBIesp.EditValue + txtIVAesp.EditValue + txtREesp.EditValue
        Else
            txtIVAesp.EditValue = 0
            txtREesp.EditValue = 0
            txtImpTotalesp.EditValue = 0
        End If

    End Sub

    Private Sub txtDescripcion_GotFocus(sender As Object, e As EventArgs)
        If txtReferencia.Text = "" Then
            txtReferencia.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Creates an albarán from this order. It runs only in CONSULTAS mode, is refused while an open
    ''' frmAlbaranesProve is in any other mode, and asks for confirmation first. An empty key from
    ''' CrearDocumento stops it after closing the wait form. Afterwards the button is hidden so that
    ''' the same view cannot convert twice.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS",, False, False)
            Exit Sub
        End If
        ' Open forms are matched by Name, and the mode is then read from frmAlbaranesProve.
        For i As Integer = 0 To Application.OpenForms.Count - 1

            If Application.OpenForms.Item(i).Name = "frmAlbaranesProve" Then
                If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado un Albarán en Modo " & frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra, False, False, False, "Debe Validarlo antes de continuar")
                    frmAlbaranesProve.Focus()
                    Exit Sub
                End If
            End If
        Next

        If objMsgBoxVoz.Show("Desea crear un Albarán de este Pedido?", False, True, False) <> vbYes Then Exit Sub

        AbrirFrmEspere()
        Application.DoEvents()
        Dim sClaveCarga As String = CrearDocumento("Pedido Compra", txtNumeroDoc.Text, Nothing, "", False, False)
        objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text, True)

        If sClaveCarga = "" Then
            CerrarFrmEspere()
            Exit Sub
        End If

        ' For rental orders, one control line is written on the order and another on the new
        ' albarán.
        If chkAlquiler.EditValue = True Then
            InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Compra", objFunciones.Usuario, "PRESUPUESTO PEDIDO")
            InsertarLineaControlAlquiler(sClaveCarga, "Albarán Compra", objFunciones.Usuario, "NUEVO PEDIDO")
        End If

        ' The new key is stored in the shared sItemBuscarKeyDown before the albarán form is
        ' opened.
        Funciones.clsFunciones.sItemBuscarKeyDown = sClaveCarga
        objAvisosAlquiler.DevolPendientesProve(sClaveCarga, False)
        PasarConversacionesDocNew("PedProveedores", txtNumeroDoc.Text, sClaveCarga)

        AbrirAlbaranCompra(frmAlbaranesProve, True)
        cmdFacturarDoc.Visible = False
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Copies every follow-up comment of the order, newest first by fecFechaSeg, onto the new
    ''' document as "Albarán Compra". Only strComentariosSeg is passed on, so date, time and user
    ''' are not carried over. An order with no comments copies nothing.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(sTabla As String, strNumDoc As String, strNumDocNew As String)

        Dim strSelect As String
        Dim dtDatos As DataTable
        Dim dtRw As DataRow
        strSelect = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='" & "Pedido Compra" & "' ORDER BY fecFechaSeg DESC"
        dtDatos = objFunciones.LlenarDataTable(strSelect)
        If dtDatos.Rows.Count > 0 Then
            For Each dtRw In dtDatos.Rows
                InsertaConversa(dtRw("strComentariosSeg"), strNumDocNew, "Albarán Compra")
            Next
        End If

    End Sub


End Class
