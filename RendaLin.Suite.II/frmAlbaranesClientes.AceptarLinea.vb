' Adds the line being typed into a customer delivery note and handles the keys and lookups that
' feed that entry. AceptarLinea checks the entry fields, logs any change to the price or discount,
' and writes the line through AltasLineasDetalle. If the lot box is ticked, CargarComposicionLote
' then adds one more line for each component of that lot. btnOK_Click runs an optional
' availability check before AceptarLinea. Pressing Enter on quantity, price or discount
' recalculates the amount. Quantity Enter in TPV mode, and closing the coefficient lookup, submit
' the line directly. The methods share struControlArticulo, sGrupoRef and sSubGrupoRef.
Imports System.Runtime.InteropServices
Imports Auxiliares
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGantt
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the lot's component rows into the entry fields one at a time, then writes each one
    ''' through AltasLineasDetalle. This overwrites whatever the form was showing, so callers must
    ''' finish reading the lot line's own fields before calling it.
    ''' </summary>
    Private Sub CargarComposicionLote(sLote As String, nCanti As Single, bSoloOrdenCarga As Boolean, bInfoProcesos As Boolean)

        Dim strConsultaSQL As String, tbLote As DataTable
        Dim DrLote As DataRow, sListaClientes As String
        Dim bIncluirPreLote As Boolean

        ' When the lot article has bIncluirPreLote set, every component line is written with price
        ' 0.
        bIncluirPreLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, 1, 3, "")

        sListaClientes = sLote

        ' Clears the lot flag before the component fields are loaded.
        chkLote.EditValue = 0
        'PRIMERO GRABAMOS EL PROPIO LOTE
        strConsultaSQL = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "'" & " ORDER BY nNumLineaDocumento"
        tbLote = objFunciones.LlenarDataTable(strConsultaSQL)
        For Each DrLote In tbLote.Rows
            txtReferencia.Text = DrLote("strReferencia")
            InformacionRef(DrLote("strReferencia"), True)
            txtDescripcion.Text = DrLote("strDescripcion")
            slueAlmacen.EditValue = DrLote("numCdAlmacen")
            ' Component quantity is per unit of lot: a component stored with quantity 2 in a lot
            ' ordered 3 times gives 6.
            txtCantidad.EditValue = DrLote("numCantidad") * nCanti
            txtPrecio.EditValue = DrLote("numPrecio")
            If bIncluirPreLote Then txtPrecio.EditValue = 0.0
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0

            ' Group and subgroup come from the component row when it has them, otherwise from the
            ' group text boxes on the form.
            If objFunciones.QuitarNulo(DrLote("strGrupoRef")) <> "" Then
                sGrupoRef = DrLote("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If
            If objFunciones.QuitarNulo(DrLote("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = DrLote("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If
            ' Passing the lot reference, rather than the empty string AceptarLinea uses, is what
            ' marks these lines as lot components.
            AltasLineasDetalle(sLote, bInfoProcesos)
        Next
        ' Reset once every component has been written.
        IdLineaLote = 0
    End Sub

    ''' <summary>
    ''' Reads the article's stock in one warehouse into struControlArticulo.nStock and shows it on
    ''' lblStock. AceptarLinea's zero-stock rule reads that value.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)
        Dim strConsultaSQL As String, Data As DataTable
        Dim Dr1 As DataRow
        ' With no warehouse or no reference, the previous stock value and label are left
        ' untouched.
        If nAlma = 0 Or sRef = "" Then Exit Sub

        ' Each warehouse has its own table named by its number: warehouse 3 reads Almacen3,
        ' filtered on numIdAlmacen=3.
        strConsultaSQL = "SELECT * FROM Almacen" & nAlma &
                    " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        Data = objFunciones.LlenarDataTable(strConsultaSQL)

        If Data.Rows.Count > 0 Then
            Dr1 = Data.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(Dr1("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            struControlArticulo.nStock = 0
            lblStock.Text = "STOCK: 0"
        End If
    End Sub

    ''' <summary>
    ''' Validates the entry fields and writes the line. Any failed check shows a message and exits
    ''' before anything is written. bInfoProcesos turns on progress messages in lstProcesos.
    ''' bNoMostrarDetalles skips refreshing the grid and totals.
    ''' </summary>
    Public Sub AceptarLinea(Optional bInfoProcesos As Boolean = False, Optional bNoMostrarDetalles As Boolean = False)

        Dim sCad As String
        Dim sUsuario As String
        ' The change log is keyed by the document number, or by the user number while the document
        ' has none.
        If txtNumeroDoc.Text = "" Then
            sUsuario = objFunciones.UsuarioNum
        Else
            sUsuario = txtNumeroDoc.Text
        End If

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If


        ' A quantity of 0 is saved as 1.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

        ' A discount on a zero price is meaningless, so it is cleared.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Buscamos las Referencias que ya estan grabadas
        sCad = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, 1, 1, "")
        ' Vinculo returns the empty string when the reference has no row in Articulos.
        If sCad = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe,Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ' Si se ha selecio en el TPV la opcion no permitir vender articulos con stock cero en el TPV
        If objConfiguracion.struConfiGeneral.bNoVenderSTcero = True Then
            ' The stock value here is whatever HistoricoAlmacen last loaded for this article.
            If struControlArticulo.nStock <= 0 Then
                objMsgBoxVoz.Show("No está Permitida la Venta de Articulos con Stock a 0", False, False, False, "", "")
                Exit Sub
            End If
        End If

        ' Si esta marcada la opción de mínimo de venta
        If struControlArticulo.bMinVenta = True Then
            ' The minimum only applies when it is enabled and greater than 0.
            If struControlArticulo.nMinimoVenta > 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                    objMsgBoxVoz.Show("No se Pueden Vender Cantidades Menores a la del Mínimo de Venta", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Comprobamos si esta selecionado la opcion de aplicar coeficientes
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            ' In rental mode, articles marked bNoAplicarCoef always go in without coefficients.
            If struControlArticulo.bNoAplicarCoef = True Then
                chkAplicarCoef.Checked = False
            End If
        End If

        ' Comprobamos si el precio y/o dto, introducido por el usuario es diferente del real del Articulo
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
            ' El se ha modificado el precio
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                ' The article's own price is recorded next to the price typed in, so the change
                ' log shows both.
                sCad = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", sUsuario, sCad)

            End If

            ' Se ha modificado el Descuento
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                sCad = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", sUsuario, sCad)
            End If
        End If

        ' Clearing these stops the next article from being compared against this one's price and
        ' discount.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0

        If txtNumeroDoc.Text <> "" Then
            sUsuario = txtNumeroDoc.Text
        Else
            sUsuario = objFunciones.UsuarioNum
        End If

        ' The main line is written before the lot expansion, so the lot line comes before its
        ' components.
        AltasLineasDetalle("", bInfoProcesos)

        ' CargarComposicionLote reads the reference and quantity from the entry fields, so this
        ' must run before BorrarDatos clears them.
        If chkLote.EditValue = True Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Cargando Composición del Lote " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                ' Lets the progress message paint before the component rows are loaded.
                Application.DoEvents()
            End If
            CargarComposicionLote(txtReferencia.Text, CSng(txtCantidad.Text), False, bInfoProcesos)
        End If

        ' Clears the group and subgroup set by a lot expansion so the next line does not inherit
        ' them.
        sGrupoRef = ""
        sSubGrupoRef = ""

        If Not bNoMostrarDetalles Then MostrarDetalles()

        ' In move-lines mode the lines are renumbered and the grid is reloaded. The order column
        ' is then sorted ascending and shown, and focus returns to the row stored in
        ' nPosicionnNumLineaDocumento.
        If bMoverLineasActivado Then
            RenumerarLineas(True)
            MostrarDetalles()
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado Then
            GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            GridDetallesView.Columns(OrderFieldName).Visible = True
        End If

        If bMoverLineasActivado Then GridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento

        If Not bNoMostrarDetalles Then MostrarTotales()

        ' Clears the entry fields, ready for the next line.
        BorrarDatos()

        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Shows page 6 while the line is written and page 0 afterwards. The button stays disabled in
    ''' between, so it cannot be pressed again mid-write.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        Application.DoEvents()
        GridHisto.Visible = False
        btnOK.Enabled = False
#Region "CONTROL DE DISPONIBILIDAD"
        ' Availability is checked only when the configuration enables it, the rental box is
        ' ticked, and the reference is not ".". A True result from
        ' AnalizarDisponibilidadReferencia blocks the line only if BloquearAlbDispo is set.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
            If txtReferencia.Text <> "." Then
                If AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue,
                    txtCantidad.EditValue, slueAlmacen.EditValue, True) Then
                    If objConfiguracion.struConfiGeneral.BloquearAlbDispo Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Albarán esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")

                        ' Restores the entry page and the button before leaving, because the
                        ' normal restore at the end of this method is skipped.
                        NavigationFrameDetalle.SelectedPageIndex = 0
                        btnOK.Enabled = True
                        btnOK.Visible = True
                        txtReferencia.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
#End Region


        ' Writes the line with progress messages on and the detail grid refreshed.
        AceptarLinea(True, False)

        NavigationFrameDetalle.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub

    Private Sub FocoGrid()
        txtReferencia.Text = ""

    End Sub

    Private Sub txtPorDto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown

        Dim FrmFDto As frmFormulaDto
        ' Enter fills empty price and discount with 0 and recomputes the amount. Articles marked
        ' bSinDto get their discount forced to 0 and the amount is not recomputed.
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            If struControlArticulo.bSinDto Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue,
                                                                   txtPorDto.EditValue)
            End If

            btnOK.Focus()
        End If

        ' Space opens the discount formula dialog. Its resulting discount goes into txtPorDto and
        ' its formula text into sFormulaDto.
        If e.KeyCode = Keys.Space Then
            FrmFDto = New frmFormulaDto
            FrmFDto.ShowDialog()

            txtPorDto.EditValue = FrmFDto.txtDtoReal.EditValue
            sFormulaDto = FrmFDto.txtFormula.Text
            FrmFDto.Dispose()
        End If
    End Sub

    Private Sub txtPrecio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown
        ' Recomputes the amount from price, quantity and discount, treating empty price or
        ' discount as 0.
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue,
                                                               txtPorDto.EditValue)

        End If

    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown

        ' On Enter the quantity is normalised and checked for availability, then the amount is
        ' recomputed. In TPV mode the line is also submitted at once.
        If e.KeyCode = Keys.Enter Then

            ' No permite cantidad cero
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

#Region "CONTROL DE DISPONIBILIDAD"
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
                If txtReferencia.Text <> "." Then
                    If AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue,
                        txtCantidad.EditValue, slueAlmacen.EditValue, True) Then
                        If objConfiguracion.struConfiGeneral.BloquearAlbDispo Then
                            objMsgBoxVoz.Show("No se Puede Añadir al Albarán esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")

                            ' Here a shortage only hides the OK button. It does not exit, so the
                            ' amount below is still recalculated.
                            btnOK.Visible = False
                        End If
                    End If
                End If
            End If
#End Region

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

            If objConfiguracion.struConfiUsuarios.bModoTPV Then
                btnOK.Focus()

                ' Submits the line directly, as if the OK button had been clicked.
                btnOK_Click(sender, e)

            End If

        End If

    End Sub

    Private Sub seTarifa_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles seTarifa.EditValueChanged
        Dim sConsulta As String, data As DataTable, drDatos As DataRow

        Try
            ' The rate selector is clamped to the range 0 to 4.
            If seTarifa.Value <= 0 Then seTarifa.Value = 0
            If seTarifa.Value >= 4 Then seTarifa.Value = 4

            sConsulta = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
            data = objFunciones.LlenarDataTable(sConsulta)
            For Each drDatos In data.Rows
                ' 0 picks numPVP and 1 to 4 pick the matching numTarifa column: a value of 2 loads
                ' numTarifa2 into txtPrecio.
                Select Case seTarifa.Value

                    Case 0 : txtPrecio.EditValue = objFunciones.QuitarNuloN(drDatos.Item("numPVP"))

                    Case 1 : txtPrecio.EditValue = objFunciones.QuitarNuloN(drDatos.Item("numTarifa1"))

                    Case 2 : txtPrecio.EditValue = objFunciones.QuitarNuloN(drDatos.Item("numTarifa2"))

                    Case 3 : txtPrecio.EditValue = objFunciones.QuitarNuloN(drDatos.Item("numTarifa3"))

                    Case 4 : txtPrecio.EditValue = objFunciones.QuitarNuloN(drDatos.Item("numTarifa4"))
                End Select
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slueGrupoRef_Popup(sender As Object, e As System.EventArgs) Handles slueGrupoRef.Popup
        ' All lookups here share the same popup handling from sluePopupIntro.
        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As System.EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As System.EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueGrupoRef_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp

        ' Copies the chosen group's description into the text box that CargarComposicionLote uses
        ' as the fallback group.
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As System.EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Picking a coefficient row sets the rental days from its numDia and submits the line at once.
    ''' Nothing happens while no reference is entered.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()

        btnOK_Click(sender, e)
    End Sub

    Private Sub txtDiasAlq_LostFocus(sender As Object, e As System.EventArgs) Handles txtDiasAlq.LostFocus
        ' Keeps the coefficient lookup in step with rental days typed by hand.
        slueCoeficientes.EditValue = txtDiasAlq.EditValue

    End Sub

End Class
