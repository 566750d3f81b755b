' Edits and commits the detail lines of a purchase invoice form, which logs its changes under
' "FACTURAS COMPRAS". An Enter in the reference box runs a cascade of configurable lookups
' (reference, supplier reference or model, description, alias) that ends in InformacionRef or a
' search dialog. The quantity, price and discount boxes recompute the line amount. AceptarLinea
' validates the line, logs price and discount changes, stores the line and any lot composition,
' refreshes the grid and totals, and clears the editor. struControlArticulo is shared across these
' steps and carries the loaded article's real price, discount, minimum purchase and stock, which
' AceptarLinea resets after each line.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Funciones
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGauges
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraSpreadsheet


Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the stock of one article in one warehouse and stores it in struControlArticulo.nStock.
    ''' A warehouse of 0 or an empty reference returns with the label untouched. When no row is
    ''' found the label shows 0, but nStock keeps its previous value.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)
        If nAlma = 0 Or sRef = "" Then Exit Sub

        ' The table name is built from the warehouse number: warehouse 3 reads Almacen3, filtered
        ' by numIdAlmacen=3. Single quotes in the reference are doubled so the string literal
        ' stays closed.
        Dim sSQL As String = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtDatos.Rows.Count > 0 Then
            Dim row As DataRow = dtDatos.Rows(0)
            ' Only the first row is read. Its stock goes through QuitarNuloN before being
            ' converted to Single.
            struControlArticulo.nStock = CSng(objFunciones.QuitarNuloN(row("numStock")))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            lblStock.Text = "STOCK: 0"
        End If

    End Sub

    ''' <summary>
    ''' Validation runs first, then change logging, storing, lot expansion and the refresh, so every
    ''' early exit leaves the grid and the editor as they were. bInfoProcesos posts progress lines
    ''' to lstProcesos. bNoMostrarDetalles lets a caller skip the grid and totals refresh.
    ''' </summary>
    Public Sub AceptarLinea(Optional bInfoProcesos As Boolean = False, Optional bNoMostrarDetalles As Boolean = False)

        Dim sResult As String, sQuien As String, sCadena As String, sNom As String

        ' The change log is keyed by the document number, or by the user number while the document
        ' has no number yet.
        If txtNumeroDoc.Text = "" Then sNom = objFunciones.UsuarioNum Else sNom = txtNumeroDoc.Text

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A zero quantity becomes 1, so a line entered without a quantity is stored as one unit.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        ' A discount with no price has nothing to apply to, so it is cleared. For example, price 0
        ' with a 10% discount is stored with a discount of 0.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If
        ' The reference is used both as the search field and as the returned field. An empty
        ' result counts as an unknown article, and the method aborts before anything is written.
        sResult = CStr(objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Text, Funciones.NumTipoDato.Text, ""))
        If sResult = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe,Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' The minimum applies only when the article flag is set and the minimum is above zero.
        ' With a minimum of 10, a quantity of 6 is refused and a quantity of 10 passes.
        If struControlArticulo.bMinCompra = True Then
            If struControlArticulo.nMinimoCompra > 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoCompra Then
                    objMsgBoxVoz.Show("No se Pueden Comprar Cantidades Menores a la del Mínimo de Compra", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' In rental mode, articles flagged bNoAplicarCoef force the coefficient checkbox off
        ' before the line is stored.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            If struControlArticulo.bNoAplicarCoef = True Then chkAplicarCoef.Checked = False
        End If

        ' nPrecioReal and nDtoReal hold the values loaded with the article. Each one that differs
        ' from the editor writes its own entry, so changing both the price and the discount logs
        ' two incidents.
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                sCadena = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                With objControlcambios
                    .IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", sNom, sCadena)
                End With
            End If
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                sCadena = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                With objControlcambios
                    .IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", sNom, sCadena)
                End With
            End If
        End If

        ' These are cleared after the comparison so the next line starts from zero and is not
        ' compared against this article's values.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0


        If txtNumeroDoc.Text <> "" Then
            sQuien = txtNumeroDoc.Text
        Else
            sQuien = CStr(objFunciones.UsuarioNum)
        End If

        ' The main line is stored before the lot composition is expanded, so the component lines
        ' follow it.
        AltasLineasDetalle("", bInfoProcesos)

        If chkLote.EditValue = True Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Cargando Composición del Lote " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
            End If
            ' The lot is expanded using the quantity text converted to Single.
            CargarComposicionLote(txtReferencia.Text, CSng(txtCantidad.Text), False, bInfoProcesos)
        End If

        ' The group and subgroup are cleared so they do not carry over into the next line.
        sGrupoRef = ""
        sSubGrupoRef = ""

        If Not bNoMostrarDetalles Then MostrarDetalles()

        ' When line moving is on, the lines are renumbered and the grid is reloaded even if
        ' bNoMostrarDetalles is set. The order column is then shown sorted ascending, and focus
        ' goes to the row in nPosicionnNumLineaDocumento.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
            Call MostrarDetalles()
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado = True Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        ' nos movemos a la posicion de la ultima linea de Detalles
        If bMoverLineasActivado = True Then
            GridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
        End If

        If Not bNoMostrarDetalles Then
            MostrarTotales()
        End If
        ' Clearing the editor and returning focus to the reference leaves the form ready for the
        ' next line.
        BorrarDatos()
        txtReferencia.Focus()

    End Sub


    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' DoEvents runs here and inside AceptarLinea, so a second click could start another
        ' acceptance. The button is disabled first and stays disabled until it returns.
        btnOK.Enabled = False
        ' Page 6 shows lstProcesos while AceptarLinea posts its progress. DoEvents repaints the
        ' page before the work starts, and page 0 is restored afterwards.
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        Application.DoEvents()
        GridHisto.Visible = False
        AceptarLinea(True, False)
        NavigationFrameDetalle.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub
    ''' <summary>
    ''' Only clears the reference text.
    ''' </summary>
    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

    Private Sub txtPorDto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown
        ' para calcular el Descuento varias veces
        If e.KeyCode = Keys.Enter Then

            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If

            ' Empty boxes are set to 0 so CalculaImporte always receives numbers.
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            ' For articles flagged bSinDto, the discount is forced to 0 and the amount is not
            ' recomputed here.
            If struControlArticulo.bSinDto Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If

        ' Space opens the discount formula dialog modally. Its resulting discount and formula text
        ' are read back before Dispose and stored in txtPorDto and sFormulaDto.
        If e.KeyCode = Keys.Space Then
            Dim fFormulaDto As New Auxiliares.frmFormulaDto
            fFormulaDto.ShowDialog()
            txtPorDto.EditValue = fFormulaDto.txtDtoReal.EditValue
            sFormulaDto = fFormulaDto.txtFormula.Text
            fFormulaDto.Dispose()
        End If

    End Sub

    Private Sub txtPrecio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' On Enter, a zero quantity becomes 1 and the amount is recomputed from price, quantity and
    ''' discount.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            ' In TPV mode the click handler is called directly, so a single Enter on the quantity
            ' both recomputes and accepts the line.
            If objConfiguracion.struConfiUsuarios.bModoTPV Then
                btnOK.Focus()
                btnOK_Click(sender, e)
                Exit Sub
            End If
        End If
    End Sub

    Private Sub slueGrupoRef_Popup(sender As Object, e As System.EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As System.EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As System.EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the description of the chosen group row into the text box and moves on to the
    ''' quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As System.EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    ''' <summary>
    ''' With a reference present, picking a coefficient copies its numDia into the rental days and
    ''' accepts the line at once. With no reference, nothing happens.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub

        txtCantidad.Focus()

        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Keeps the coefficient lookup in step with days typed by hand.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As System.EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub
    ''' <summary>
    ''' Enter with text runs the lookup stages in order. Each stage runs only if its Busquedas row
    ''' exists with bActivo set, and sContiene chooses a contains search (%text%) or a starts-with
    ''' search (text%). The first stage that finds a match ends the handler. F7 is ignored here; the
    ''' search button opens the dialog instead.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        Dim sSQL As String, sResult As String
        Dim dtBusqueda As DataTable, dtBusquedas As DataTable, dtAlias As DataTable
        Dim rowBusqueda As DataRow, rowBusquedas As DataRow, rowAlias As DataRow

        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.F7 Then
            Exit Sub
        End If
        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            ' hay algo: busco de la A a la Z: frmBusquedaArtiDocs
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)

            sSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dtBusqueda = objFunciones.LlenarDataTable(sSQL)
            ' One match goes straight to InformacionRef. Several matches open the search dialog
            ' prefilled with the text, which is given this form through frm. The grid and totals
            ' are refreshed after the dialog closes.
            If dtBusqueda.Rows.Count > 0 Then
                rowBusqueda = dtBusqueda.Rows(0)
                If rowBusqueda("bActivo") = True Then
                    If rowBusqueda("sContiene") = True Then
                        sSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If
                    dtBusquedas = objFunciones.LlenarDataTable(sSQL)
                    If dtBusquedas.Rows.Count > 0 Then
                        rowBusquedas = dtBusquedas.Rows(0)
                        If dtBusquedas.Rows.Count = 1 Then
                            InformacionRef(rowBusquedas("strReferencia"), False)
                        Else
                            Dim frmBusArti As New frmBusquedaArtiDocs
                            frmBusArti.frm = Me
                            frmBusArti.scBuscarAltas.Text = txtReferencia.Text
                            frmBusArti.CtlDisponibilidad1.Visible = False
                            frmBusArti.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                            frmBusArti.ShowDialog()
                            frmBusArti.Dispose()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                        End If
                        ' Any match ends the handler, while zero rows fall through to the supplier
                        ' reference stage.
                        Exit Sub
                    End If
                End If
            End If

            ' REf por PROVE

            sSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtBusqueda = objFunciones.LlenarDataTable(sSQL)
            If dtBusqueda.Rows.Count > 0 AndAlso dtBusqueda.Rows(0)("bActivo") = True Then
                rowBusqueda = dtBusqueda.Rows(0)
                ' In exact mode, strRefProve is tried first and then strModelo. A hit replaces the
                ' typed text with the internal reference before the article is loaded.
                If rowBusqueda("sContiene") = False Then
                    sResult = objFunciones.Vinculo("Articulos", "strReferencia", rowBusqueda("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Text, Funciones.NumTipoDato.Text, "")
                    If sResult <> "" Then
                        txtReferencia.Text = sResult
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                    ' busco por una referencia de proveedor que proceda de un pedido de un cliente
                    sResult = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Text, Funciones.NumTipoDato.Text, "")
                    If sResult <> "" Then
                        txtReferencia.Text = sResult
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                Else
                    ' In contains mode, one query covers both fields, and only a single match is
                    ' accepted. Several matches or none fall through to the description stage
                    ' without opening a dialog.
                    sSQL = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'" &
                     " OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"
                    dtBusquedas = objFunciones.LlenarDataTable(sSQL)
                    If dtBusquedas.Rows.Count > 0 Then
                        rowBusquedas = dtBusquedas.Rows(0)
                        If dtBusquedas.Rows.Count = 1 Then
                            InformacionRef(rowBusquedas("strReferencia"), False)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' The description stage behaves like the reference stage: one match loads the article
            ' and several open the search dialog.
            sSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtBusqueda = objFunciones.LlenarDataTable(sSQL)
            If dtBusqueda.Rows.Count > 0 Then
                rowBusqueda = dtBusqueda.Rows(0)
                If rowBusqueda("bActivo") = True Then
                    If rowBusqueda("sContiene") = True Then
                        sSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If
                    dtBusquedas = objFunciones.LlenarDataTable(sSQL)
                    If dtBusquedas.Rows.Count > 0 Then
                        rowBusquedas = dtBusquedas.Rows(0)
                        If dtBusquedas.Rows.Count = 1 Then
                            InformacionRef(rowBusquedas("strReferencia"), False)
                        Else
                            Dim frmBusArti As New frmBusquedaArtiDocs
                            frmBusArti.frm = Me
                            frmBusArti.scBuscarAltas.Text = txtReferencia.Text
                            frmBusArti.CtlDisponibilidad1.Visible = False
                            frmBusArti.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                            frmBusArti.ShowDialog()
                            frmBusArti.Dispose()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                        End If
                        Exit Sub
                    End If
                End If
            End If

            ' Aliases are the last stage and always use a starts-with search. One alias loads its
            ' reference. Several aliases open frmSelecAlias, which receives the reference box
            ' itself, and whatever text it leaves there is then loaded. No alias leaves the form
            ' unchanged.
            sSQL = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
            dtAlias = objFunciones.LlenarDataTable(sSQL)
            If dtAlias.Rows.Count = 1 Then
                rowAlias = dtAlias.Rows(0)
                txtReferencia.Text = rowAlias("sReferencia")
                InformacionRef(txtReferencia.Text, False)
            Else
                If dtAlias.Rows.Count > 1 Then
                    Dim fSelecAlias As New frmSelecAlias
                    fSelecAlias.sAlias = txtReferencia.Text
                    fSelecAlias.txtReferencia = txtReferencia
                    fSelecAlias.ShowDialog()
                    InformacionRef(txtReferencia.Text, False)
                End If
            End If
        End If

    End Sub
    Private Sub cmdCancelAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub
    ''' <summary>
    ''' Opens the same search dialog without prefilled text, then refreshes the grid and totals.
    ''' </summary>
    Private Sub cmdF7Ref_Click(sender As Object, e As EventArgs) Handles cmdF7Ref.Click
        Dim frmBusArti As New frmBusquedaArtiDocs
        frmBusArti.frm = Me
        frmBusArti.CtlDisponibilidad1.Visible = False
        frmBusArti.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        frmBusArti.ShowDialog()
        frmBusArti.Dispose()
        MostrarDetalles()
        MostrarTotales()
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Shows the stock for the current reference in the chosen warehouse, passing the row's
    ''' numCdAlmacen as the warehouse number.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    Private Sub txtImpoMATesp_LostFocus(sender As Object, e As System.EventArgs) Handles txtImpoMATesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoPEResp_LostFocus(sender As Object, e As System.EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoTRANSesp_LostFocus(sender As Object, e As System.EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    ''' <summary>
    ''' Runs when any of the three amount boxes loses focus. The base is their sum. For example, 60
    ''' + 30 + 10 gives a base of 100, tax of 21, a surcharge of 5.2 under "Recargo", and a total of
    ''' 126.2, or 121 under any other regime.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()

        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue

        ' With a zero base, tax, surcharge and total are zero.
        If txtBIesp.EditValue <> 0 Then

            ' The tax is 21 per hundred of the base.
            txtIVAesp.EditValue = txtBIesp.EditValue * 21 / 100
            txtIVAesp.EditValue = txtBIesp.EditValue * 21 / 100
            ' The surcharge applies only when the regime text is exactly "Recargo"; any other text
            ' sets it to 0.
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

    ''' <summary>
    ''' Sends focus back to the reference while it is empty, so a description cannot be typed before
    ''' an article is chosen.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(sender As Object, e As System.EventArgs)
        If txtReferencia.Text = "" Then
            txtReferencia.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Appends one follow-up row to Documentos_Seg. The id comes from ContadorPorMaximo, the time
    ''' and date are stored as HH:mm and dd/MM/yyyy text, and the current user is recorded. Quotes
    ''' in the text values are doubled, and the row is written with a single ExecuteSql.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim sCampos As String, sValores As String, sSQL As String, lMaxId As Long

        sCampos = "numID"
        lMaxId = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sValores = lMaxId
        sCampos = sCampos & ",Hora"
        sValores = sValores & ",'" & Format(Now(), "HH:mm") & "'"
        sCampos = sCampos & ",fecFechaSeg"
        sValores = sValores & ",'" & Format(Now(), "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strComentariosSeg"
        sValores = sValores & ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        sCampos = sCampos & ",strNumDocumento"
        sValores = sValores & ",'" & Replace(strNumDocNew, "'", "''") & "'"
        sCampos = sCampos & ",strTipoDoc"
        sValores = sValores & ",'" & Replace(sTipo, "'", "''") & "'"
        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"
        sSQL = "INSERT INTO Documentos_Seg (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)
    End Sub
End Class
