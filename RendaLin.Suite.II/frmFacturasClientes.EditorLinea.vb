' Handles the line editor of a customer invoice form: it checks the typed reference, quantity,
' price and discount, logs price and discount overrides, adds the line through AltasLineasDetalle
' and, for lots, adds one more line per component. The key handlers recalculate txtImporte through
' CalculaImporte. Enter on quantity in TPV mode, closing the coefficients dropdown and btnOK all
' lead into AceptarLinea. Form-level state is shared between the steps: struControlArticulo
' (stock, minimum sale, real price and discount), sGrupoRef/sSubGrupoRef and IdLineaLote.
' AceptarLinea adds the main line before CargarComposicionLote overwrites the entry controls for
' each component.
Imports System.Data
Imports System.Data.Odbc
Imports DevExpress.XtraEditors
Imports Funciones
Imports DevExpress.XtraPrinting.Preview
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.Office.CustomActions
Imports DevExpress.Utils

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds one invoice line for each component row of lot sLote, in nNumLineaDocumento order. It
    ''' refills the entry controls from each row and calls AltasLineasDetalle with the lot
    ''' reference. Quantities are scaled by nCanti: a component quantity of 2 in a lot line of 3
    ''' gives 6.
    ''' </summary>
    Private Sub CargarComposicionLote(sLote As String, nCanti As Single, bSoloOrdenCarga As Boolean,
                                      bInfoProcesos As Boolean)
        Dim SQl2 As String
        Dim drw2 As DataRow
        Dim dtablaLotes As DataTable
        Dim strReferenciaLote As String
        Dim bIncluirPreLote As Boolean


        ' When the value returned here for the lot reference is true, every component line gets
        ' price 0.
        bIncluirPreLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, 1, 3, "")

        strReferenciaLote = sLote

        ' Cleared before the component lines are added, so they are not themselves marked as lots.
        chkLote.EditValue = 0

        ' Single quotes in the lot reference are doubled so the SQL string literal stays valid.
        SQl2 = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        dtablaLotes = objFunciones.LlenarDataTable(SQl2)

        For Each drw2 In dtablaLotes.Rows

            txtReferencia.Text = drw2.Item("strReferencia")
            ' InformacionRef runs first; the description, warehouse and price from the lot row
            ' then override whatever it loaded.
            InformacionRef(drw2.Item("strReferencia"), True)
            txtDescripcion.Text = drw2.Item("strDescripcion")
            slueAlmacen.EditValue = drw2.Item("numCdAlmacen")
            txtCantidad.EditValue = drw2.Item("numCantidad") * nCanti
            txtPrecio.EditValue = drw2.Item("numPrecio")

            If bIncluirPreLote Then
                txtPrecio.EditValue = 0.00
            End If

            ' Components never carry a discount, and the amount is left at 0 here.
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0

            ' Group and subgroup come from the lot row when filled, otherwise from the group text
            ' boxes on the form.
            If objFunciones.QuitarNulo(drw2.Item("strGrupoRef")) <> "" Then
                sGrupoRef = drw2.Item("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If

            If objFunciones.QuitarNulo(drw2.Item("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = drw2.Item("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If

            AltasLineasDetalle(sLote, bInfoProcesos)

        Next

        ' Reset only after every component has been added.
        IdLineaLote = 0

    End Sub

    ''' <summary>
    ''' Reads the stock of sRef from the table of warehouse nAlma, named by appending the number:
    ''' nAlma 3 reads Almacen3 filtered by numIdAlmacen=3. The first matching row sets
    ''' struControlArticulo.nStock, which the zero-stock check in AceptarLinea uses. When no row
    ''' matches, stock is 0.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)
        Dim SQl2 As String
        Dim dtdatos As DataTable
        Dim drw As DataRow

        ' A zero warehouse or an empty reference leaves the previous stock value and label
        ' untouched.
        If nAlma = 0 Or sRef = "" Then Exit Sub

        SQl2 = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"

        dtdatos = objFunciones.LlenarDataTable(SQl2)

        If dtdatos.Rows.Count > 0 Then
            drw = dtdatos.Rows.Item(0) 'REGISTRO DEL STOCK DE ESE ARTICULO

            struControlArticulo.nStock = objFunciones.QuitarNuloN(drw.Item("numStock"))

            lblStock.Text = "STOCK: " & struControlArticulo.nStock

        Else
            struControlArticulo.nStock = 0
            lblStock.Text = "STOCK: 0"
        End If

    End Sub


    ''' <summary>
    ''' Each failed check shows a message and exits before anything is added. On success it logs
    ''' overrides, adds the line, expands lots, refreshes the grid and clears the entry controls for
    ''' the next line.
    ''' </summary>
    Public Sub AceptarLinea(Optional bInfoProcesos As Boolean = False, Optional bNoMostrarDetalles As Boolean = False)

        Dim SQl2 As String, strReferencia As String
        Dim sMensaje As String, nNumDoc As String
        Dim strUsuarioIncidencia As String

        ' Incidents are filed under the invoice number, or under the user number while the invoice
        ' has none yet.
        If txtNumeroDoc.Text = "" Then
            strUsuarioIncidencia = objFunciones.UsuarioNum

        Else
            strUsuarioIncidencia = txtNumeroDoc.Text
        End If

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

        ' A discount without a price is dropped.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        ' An empty result means the reference is not in Articulos.
        strReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, 1, 1, "")

        If strReferencia = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe,Introduzca una Referencia Válida", False, False, False, "",
                              "")
            txtReferencia.Focus()
            Exit Sub

        Else
            ' nStock is whatever the last HistoricoAlmacen call stored.
            If objConfiguracion.struConfiGeneral.bNoVenderSTcero = True Then
                If struControlArticulo.nStock <= 0 Then
                    objMsgBoxVoz.Show("No está Permitida la Venta de Articulos con Stock a 0", False, False, False,
                                      "", "")
                    Exit Sub
                End If
            End If

            If struControlArticulo.bMinVenta = True Then
                If struControlArticulo.nMinimoVenta > 0 Then
                    ' With a minimum of 5, a quantity of 3 is rejected and focus returns to
                    ' quantity.
                    If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                        objMsgBoxVoz.Show("No se Pueden Vender Cantidades Menores a la del Mínimo de Venta", False,
                                          False, False, "", "")
                        txtCantidad.Focus()
                        Exit Sub
                    End If
                End If
            End If

            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                If struControlArticulo.bNoAplicarCoef = True Then
                    chkAplicarCoef.Checked = False
                End If
            End If

            ' Each difference is logged separately. For example, a real price of 10 edited to 8
            ' logs "... Precio: 10 por 8".
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> _
                txtPorDto.EditValue Then
                If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                    sMensaje = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & _
                               "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text

                    With objFunciones
                        objControlcambios.IncidenciaDirecta(.Usuario, "FACTURAS VENTAS", strUsuarioIncidencia, sMensaje)
                    End With
                End If

                If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                    sMensaje = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text _
                               &
                               "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text

                    With objFunciones
                        objControlcambios.IncidenciaDirecta(.Usuario, "FACTURAS VENTAS", strUsuarioIncidencia, sMensaje)
                    End With
                End If

            End If

            ' Cleared so the next line's comparison does not use this article's values.
            struControlArticulo.nDtoReal = 0
            struControlArticulo.nPrecioReal = 0

            If txtNumeroDoc.Text <> "" Then
                nNumDoc = txtNumeroDoc.Text
            Else
                nNumDoc = objFunciones.UsuarioNum

            End If

            ' The main line goes in with an empty lot reference, before any components.
            AltasLineasDetalle("", bInfoProcesos)

            If chkLote.EditValue = True Then
                If bInfoProcesos Then
                    lstProcesos.Items.Add("Cargando Composición del Lote " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                    ' Lets the progress list repaint before the component lines are added.
                    Application.DoEvents()
                End If
                ' The quantity text is converted to the Single multiplier used for every
                ' component.
                CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False, bInfoProcesos)
            End If

            ' Clears the group overrides that CargarComposicionLote left behind.
            sGrupoRef = ""
            sSubGrupoRef = ""

            If bNoMostrarDetalles = False Then
                MostrarDetalles()
            End If

            ' With line moving active, lines are renumbered, reloaded and shown sorted by the
            ' order column. Focus then returns to the row in nPosicionnNumLineaDocumento.
            If bMoverLineasActivado Then
                RenumerarLineas(True)
                MostrarDetalles()
                GridDetallesView.Columns(OrderFieldName).Visible = True
            End If

            If bMoverLineasActivado Then
                GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                GridDetallesView.Columns(OrderFieldName).Visible = True
            End If

            If bMoverLineasActivado Then
                GridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
            End If

            If bNoMostrarDetalles = False Then
                MostrarTotales()
            End If

            ' Empties the entry controls so the next line starts blank.
            BorrarDatos()

            txtReferencia.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Shows page 6 with the progress list and disables btnOK while the line is processed, which
    ''' blocks a second click. It restores page 0 and the button afterwards.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        NavigationFrameDetalle.SelectedPageIndex = 6
        Me.lstProcesos.Items.Clear()
        Application.DoEvents()
        Me.GridHisto.Visible = False
        btnOK.Enabled = False

        AceptarLinea(True)

        NavigationFrameDetalle.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()

    End Sub


    Private Sub FocoGrid()

        txtReferencia.Text = ""

    End Sub

    ''' <summary>
    ''' Enter validates the reference, turns blank fields into 0 and recalculates the amount. Space
    ''' opens the discount formula dialog instead.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown


        If e.KeyCode = Keys.Enter Then

            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub

            Else
                If txtPorDto.Text = "" Then
                    txtPorDto.EditValue = 0.0
                End If

                If txtPrecio.Text = "" Then
                    txtPrecio.EditValue = 0.0
                End If

                ' Articles flagged bSinDto force the discount to 0; the amount is not recalculated
                ' in that case.
                If struControlArticulo.bSinDto = True Then
                    txtPorDto.EditValue = 0.0
                Else
                    txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
                End If
                btnOK.Focus()
            End If
        End If

        If e.KeyCode = Keys.Space Then
            Dim fFormula As New Auxiliares.frmFormulaDto

            fFormula.ShowDialog()
            ' The resulting discount and its formula text are kept. sFormulaDto stays set after
            ' the dialog is disposed.
            txtPorDto.EditValue = fFormula.txtDtoReal.EditValue
            sFormulaDto = fFormula.txtFormula.Text
            fFormula.Dispose()

        End If
    End Sub

    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown

        ' Blank price or discount becomes 0 first, so CalculaImporte always gets numbers.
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

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Quantity 0 becomes 1, the same default AceptarLinea applies.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If

            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

            ' In TPV mode Enter on quantity accepts the line at once, as if btnOK were clicked.
            If objConfiguracion.struConfiUsuarios.bModoTPV Then
                btnOK.Focus()

                btnOK_Click(sender, e)

            End If
        End If
    End Sub

    Private Sub seTarifa_EditValueChanged(sender As Object, e As EventArgs) Handles seTarifa.EditValueChanged
        Dim SQL As String
        Dim dtw As DataTable
        Dim rwDatos As DataRow


        ' The tariff is clamped to the range 0 to 4. Setting Value inside its own change handler
        ' can raise this event again with the clamped value.
        Try
            If seTarifa.Value > 0 Then
            Else
                seTarifa.Value = 0
            End If

            If seTarifa.Value < 4 Then
            Else
                seTarifa.Value = 4
            End If

            SQL = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
            dtw = objFunciones.LlenarDataTable(SQL)

            For Each rwDatos In dtw.Rows

                ' 0 selects numPVP and 1 to 4 select numTarifa1 to numTarifa4. If the reference
                ' matches no article, the price is left unchanged.
                Select Case seTarifa.Value

                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rwDatos.Item("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rwDatos.Item("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rwDatos.Item("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rwDatos.Item("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rwDatos.Item("numTarifa4"))

                End Select
            Next

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' The popup handlers for the lookup editors all defer to the same shared routine.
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


    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        ' Copies the description of the chosen group so AceptarLinea can fall back to it through
        ' sGrupoRef.
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()

    End Sub


    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    ''' <summary>
    ''' Choosing a coefficient copies its numDia into the rental days and accepts the line
    ''' immediately. Without a reference it does nothing.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp

        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()

        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")

        btnOK.Focus()

        btnOK_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Keeps the coefficient dropdown in step with days typed by hand.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

End Class
