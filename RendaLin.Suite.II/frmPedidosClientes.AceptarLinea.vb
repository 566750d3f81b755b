' Enters one line at a time on the customer order form, with the entry controls serving as the
' buffer each line is read from. The quantity, price and discount key handlers recompute
' txtImporte. btnOK_Click runs an optional rental availability check and then calls AceptarLinea.
' AceptarLinea validates the line, logs changes to price and discount, and hands the line to
' AltasLineasDetalle; if chkLote is set, CargarComposicionLote then feeds each lot component
' through the same controls. struControlArticulo and sGrupoRef/sSubGrupoRef carry values between
' these steps and are reset once the line is done.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraEditors

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the lot's component rows in nNumLineaDocumento order and loads each one into the entry
    ''' controls before passing it to AltasLineasDetalle with the lot code. Each component's
    ''' quantity is scaled by nCanti: a component stored with quantity 2, in a lot ordered 3 times,
    ''' gives 6.
    ''' </summary>
    Private Sub CargarComposicionLote(ByVal sLote As String, ByVal nCanti As Single, ByVal bSoloOrdenCarga As Boolean, ByVal bInfoProcesos As Boolean)
        Dim sQuery As String
        Dim DTL As DataTable
        Dim RowL As DataRow

        Dim sPrecio As String
        Dim bLoteIncluirPreLote As Boolean

        ' When the lot article has bIncluirPreLote set, every component is entered with price 0.
        bLoteIncluirPreLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

        sPrecio = sLote

        ' The lot flag is cleared before the components are entered through the same controls the
        ' lot line used.
        Me.chkLote.EditValue = 0
        sQuery = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        DTL = objFunciones.LlenarDataTable(sQuery)

        For Each RowL In DTL.Rows
            Me.txtReferencia.Text = RowL.Item("strReferencia")

            ' InformacionRef runs before the description, warehouse, quantity and price are
            ' assigned, so those fields end up with the Lotes row's values rather than whatever it
            ' loaded.
            InformacionRef(RowL.Item("strReferencia"), True)

            Me.txtDescripcion.Text = RowL.Item("strDescripcion")
            Me.slueAlmacen.EditValue = RowL.Item("numCdAlmacen")
            Me.txtCantidad.EditValue = RowL.Item("numCantidad") * nCanti
            Me.txtPrecio.EditValue = RowL.Item("numPrecio")
            If bLoteIncluirPreLote = True Then
                Me.txtPrecio.EditValue = 0.0
            End If
            Me.txtPorDto.EditValue = 0.0
            Me.txtImporte.EditValue = 0.0

            ' A component with no group of its own takes the group currently shown on the form,
            ' and the subgroup works the same way.
            If objFunciones.QuitarNulo(RowL.Item("strGrupoRef")) <> "" Then
                sGrupoRef = RowL.Item("strGrupoRef")
            Else
                sGrupoRef = Me.txtGrupoRef.Text
            End If
            If objFunciones.QuitarNulo(RowL.Item("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = RowL.Item("strSubGrupoRef")
            Else
                sSubGrupoRef = Me.txtSubGrupoRef.Text
            End If
            AltasLineasDetalle(sLote, bInfoProcesos)
        Next

        ' IdLineaLote is reset only after every component has been added.
        IdLineaLote = 0
    End Sub

    ''' <summary>
    ''' Puts the first stock row for the reference into struControlArticulo.nStock and the stock
    ''' label, or 0 when no row exists. The table name is built from the warehouse number, so
    ''' warehouse 3 queries Almacen3 with numIdAlmacen=3.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)
        Dim sQuery As String
        Dim DTL As DataTable
        Dim RowL As DataRow

        ' A zero warehouse or an empty reference returns without touching the stored stock or the
        ' label.
        If nAlma = 0 Or sRef = "" Then Exit Sub

        sQuery = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"

        DTL = objFunciones.LlenarDataTable(sQuery)
        If DTL.Rows.Count > 0 Then
            RowL = DTL.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(RowL.Item("numStock"))
            Me.lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            struControlArticulo.nStock = 0
            Me.lblStock.Text = "STOCK: 0"
        End If

    End Sub

    Public Sub AceptarLinea(Optional ByVal bInfoProcesos As Boolean = False, Optional ByVal bNoMostrarDetalles As Boolean = False)
        Dim sMsg As String
        Dim sNumCliente As String
        Dim sQuery As String

        ' With no document number yet, the user's number stands in as the identifier under which
        ' price and discount changes are logged.
        If Me.txtNumeroDoc.Text = "" Then
            sNumCliente = objFunciones.UsuarioNum
        Else
            sNumCliente = Me.txtNumeroDoc.Text
        End If

        If Me.txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            Me.txtReferencia.Focus()
            Exit Sub
        End If

        ' A quantity of 0 is entered as 1.
        If Me.txtCantidad.EditValue = 0 Then Me.txtCantidad.EditValue = 1

        ' A discount on a zero price is dropped, since it has nothing to apply to.
        If Me.txtPorDto.EditValue > 0 And Me.txtPrecio.EditValue = 0 Then Me.txtPorDto.EditValue = 0

        ' Vinculo returns the reference only if it exists in Articulos, so an empty result means
        ' an unknown reference.
        sQuery = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", Me.txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

        If sQuery = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe", False, False, False, "Introduzca una Referencia Válida", "")
            Me.txtReferencia.Focus()
            Exit Sub
        End If

        ' The minimum applies only when the article flag is set and the minimum is positive: with
        ' a minimum of 5, a quantity of 3 is rejected and focus returns to quantity.
        If struControlArticulo.bMinVenta = True Then
            If struControlArticulo.nMinimoVenta > 0 Then
                If Me.txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                    objMsgBoxVoz.Show("No se Pueden Vender Cantidades Menores a la del Mínimo de Venta", False, False, False, "", "")
                    Me.txtCantidad.Focus()
                    Exit Sub
                End If
            End If
        End If

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            If struControlArticulo.bNoAplicarCoef = True Then
                Me.chkAplicarCoef.Checked = False
            End If
        End If

        ' Each difference between the article's real price or discount and the typed value is
        ' logged as a separate change entry.
        If struControlArticulo.nPrecioReal <> Me.txtPrecio.EditValue Or struControlArticulo.nDtoReal <> Me.txtPorDto.EditValue Then
            If struControlArticulo.nPrecioReal <> Me.txtPrecio.EditValue Then
                sMsg = "Cambio del Precio del Articulo " & Me.txtReferencia.Text & " " & Me.txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & Me.txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sNumCliente, sMsg)
            End If
            If struControlArticulo.nDtoReal <> Me.txtPorDto.EditValue Then
                sMsg = "Cambio del % de Descuento del Articulo " & Me.txtReferencia.Text & " " & Me.txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & Me.txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sNumCliente, sMsg)
            End If
        End If
        ' Cleared after logging so the next line is compared against its own values.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0

        Dim sNum As String

        If Me.txtNumeroDoc.Text <> "" Then
            sNum = Me.txtNumeroDoc.Text
        Else
            sNum = objFunciones.UsuarioNum
        End If

        ' The typed line goes in first with an empty lot code, so a lot's own line comes before
        ' its components.
        AltasLineasDetalle("", bInfoProcesos)

        If Me.chkLote.EditValue = True Then
            If bInfoProcesos = True Then
                Me.lstProcesos.Items.Add("Cargando Composición del Lote " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                Me.lstProcesos.SelectedIndex = Me.lstProcesos.Items.Count - 1
                System.Windows.Forms.Application.DoEvents()
            End If

            ' The quantity text is passed as the Single multiplier, for example "3" triples every
            ' component quantity.
            CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False, bInfoProcesos)
        End If

        ' The group and subgroup were only needed while the components were being entered.
        sGrupoRef = ""
        sSubGrupoRef = ""

        If bNoMostrarDetalles = False Then MostrarDetalles()

        ' While line moving is active, lines are renumbered and redisplayed, the order column is
        ' shown and sorted ascending, and focus goes to the row at nPosicionnNumLineaDocumento.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
            MostrarDetalles()
            Me.GridDetallesView.Columns.Item(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado = True Then
            Me.GridDetallesView.Columns.Item(OrderFieldName).SortOrder = ColumnSortOrder.Ascending
            Me.GridDetallesView.Columns.Item(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado = True Then
            Me.GridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
        End If

        If bNoMostrarDetalles = False Then MostrarTotales()

        ' Clears the entry fields, then focus returns to the reference for the next line.
        BorrarDatos()

        Me.txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Switches to the process list page and disables OK while the line is processed. Every exit
    ''' path shown re-enables OK and returns to page 0.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.NavigationFrameDetalle.SelectedPageIndex = 6
        Me.lstProcesos.Items.Clear()
        System.Windows.Forms.Application.DoEvents()
        Me.GridHisto.Visible = False
        Me.btnOK.Enabled = False

        ' The check runs only for rental lines when availability control is on and the reference
        ' is not ".". A True result blocks the line only when BloquearPedDispo is set; otherwise
        ' the line is still accepted.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And Me.chkAlquiler.Checked And Me.txtReferencia.Text <> "." Then
            If AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True) = True Then
                If objConfiguracion.struConfiGeneral.BloquearPedDispo = True Then
                    objMsgBoxVoz.Show("No se Puede Añadir al Pedido esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                    Me.NavigationFrameDetalle.SelectedPageIndex = 0
                    Me.btnOK.Enabled = True
                    txtReferencia.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' Progress messages are on, and details and totals are refreshed.
        AceptarLinea(True, False)

        Me.NavigationFrameDetalle.SelectedPageIndex = 0
        Me.btnOK.Enabled = True
        txtReferencia.Focus()

    End Sub

    Private Sub FocoGrid()

        Me.txtReferencia.Text = ""

    End Sub

    ''' <summary>
    ''' On Enter, the line needs a reference, and blank price or discount become 0. Articles flagged
    ''' bSinDto get their discount forced to 0 without recomputing the amount; other articles get a
    ''' recomputed amount. On Space, a formula dialog supplies the real discount, and the formula
    ''' text is stored in sFormulaDto.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown
        Dim objForm As Auxiliares.frmFormulaDto

        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If

            If Me.txtPorDto.Text = "" Then Me.txtPorDto.EditValue = 0.0
            If Me.txtPrecio.Text = "" Then Me.txtPrecio.EditValue = 0.0

            If struControlArticulo.bSinDto = True Then
                Me.txtPorDto.EditValue = 0.0
            Else
                Me.txtImporte.EditValue = objFunciones.CalculaImporte(Me.txtPrecio.EditValue, Me.txtCantidad.EditValue, Me.txtPorDto.EditValue)
            End If

            btnOK.Focus()
        End If

        If e.KeyCode = Keys.Space Then
            objForm = New Auxiliares.frmFormulaDto
            objForm.ShowDialog()
            txtPorDto.EditValue = objForm.txtDtoReal.EditValue
            sFormulaDto = objForm.txtFormula.Text
            objForm.Dispose()
        End If

    End Sub

    Private Sub txtPrecio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown

        ' Blank fields are zeroed first so CalculaImporte always gets numbers.
        If e.KeyCode = Keys.Enter Then

            If Me.txtPorDto.Text = "" Then Me.txtPorDto.EditValue = 0.0
            If Me.txtPrecio.Text = "" Then Me.txtPrecio.EditValue = 0.0

            Me.txtImporte.EditValue = objFunciones.CalculaImporte(Me.txtPrecio.EditValue, Me.txtCantidad.EditValue, Me.txtPorDto.EditValue)

        End If

    End Sub

    ''' <summary>
    ''' On Enter, a 0 quantity becomes 1 and the rental availability check runs; when blocking is
    ''' configured, the OK button is hidden. The amount is then recomputed, and in TPV mode the line
    ''' is submitted at once through btnOK_Click.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Me.txtCantidad.EditValue = 0 Then Me.txtCantidad.EditValue = 1
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And Me.chkAlquiler.Checked And txtReferencia.Text <> "." Then
                If AnalizarDisponibilidadReferencia(txtReferencia.Text, Me.dtInicio.EditValue, Me.dtFin.EditValue, Me.txtCantidad.EditValue, Me.slueAlmacen.EditValue, True) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPedDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Pedido esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                        Me.btnOK.Visible = False
                    End If
                End If
            End If

            If Me.txtPorDto.Text = "" Then Me.txtPorDto.EditValue = 0.0
            If Me.txtPrecio.Text = "" Then Me.txtPrecio.EditValue = 0.0

            Me.txtImporte.EditValue = objFunciones.CalculaImporte(Me.txtPrecio.EditValue, Me.txtCantidad.EditValue, Me.txtPorDto.EditValue)

            If objConfiguracion.struConfiUsuarios.bModoTPV = True Then
                btnOK.Focus()
                btnOK_Click(sender, e)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clamps the tariff selector to 0–4 and loads that price for the current reference: 0 takes
    ''' numPVP, and n from 1 to 4 takes numTarifan. Exceptions are caught with no action, so the
    ''' price then stays as it was.
    ''' </summary>
    Private Sub seTarifa_EditValueChanged(sender As Object, e As EventArgs) Handles seTarifa.EditValueChanged
        Dim sQuery As String
        Dim DTL As DataTable
        Dim rowL As DataRow
        Try
            If seTarifa.Value <= 0 Then seTarifa.Value = 0
            If seTarifa.Value >= 4 Then seTarifa.Value = 4

            sQuery = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
            DTL = objFunciones.LlenarDataTable(sQuery)

            For Each rowL In DTL.Rows
                Select Case seTarifa.Value
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowL.Item("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowL.Item("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowL.Item("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowL.Item("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowL.Item("numTarifa4"))
                End Select
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each lookup popup is set up through the shared sluePopupIntro.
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
    ''' Shows the chosen group's description next to the lookup and moves on to quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        Me.txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        Me.txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Choosing a coefficient copies its numDia into the rental days and submits the line straight
    ''' away. Nothing happens when no reference has been entered.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        Me.txtCantidad.Focus()
        txtDiasAlq.EditValue = Me.slueCoeficientesView.GetFocusedRowCellValue("numDia")
        Me.btnOK.Focus()

        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the coefficient lookup in step with days typed by hand.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

    ''' <summary>
    ''' Builds extra SQL conditions from a '#'-separated search in which the first element is
    ''' skipped. "x#silla#roja" gives one LIKE '%silla%' and one LIKE '%roja%' on the description,
    ''' each prefixed with AND. It also sets bBuscarMultiItem.
    ''' </summary>
    Private Function BuscarPorDescri(ByVal strCriterio As String) As String
        Dim i As Integer
        Dim strQuery As String
        Dim myArray() As String = Split(strCriterio, "#")

        For i = LBound(myArray) + 1 To UBound(myArray)
            strQuery = strQuery & " AND Articulos.strDescripcion LIKE '%" & Replace(myArray(i), "'", "''") & "%'"
        Next

        bBuscarMultiItem = True
        BuscarPorDescri = strQuery
    End Function

End Class
