' Drives the line editor of a purchase document form, with change-log entries filed under
' "ALBARANES COMPRAS". Text typed in txtReferencia is resolved by txtReferencia_KeyDown through a
' chain of lookups into InformacionRef or a search dialog. The Enter handlers of quantity, price
' and discount keep txtImporte equal to CalculaImporte(price, quantity, discount). btnOK_Click,
' TPV mode or a coefficient pick then call AceptarLinea, which validates and stores the line,
' refreshes the grid and totals, and clears the inputs. struControlArticulo carries the article's
' purchase rules and original price and discount between these steps. AceptarLinea clears that
' price and discount once it has used them.
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Calendar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Core.Primitives
Imports System.Net.Security
Imports DevExpress.Data
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraGrid.Views.Base
Imports Google.Apis.Calendar.v3
Imports System.Data.SqlClient

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimiento Añadir Lineas Detalle al TreeList"


    ''' <summary>
    ''' Adds the line now in the editor through AltasLineasDetalle. It exits without adding anything
    ''' when the reference is empty or unknown, or when the quantity is below the purchase minimum.
    ''' bInfoProcesos is passed on to AltasLineasDetalle and CargarComposicionLote and turns on
    ''' progress messages in lstProcesos. bNoMostrarDetalles skips the normal grid and totals
    ''' refresh, but the move-lines block below still refreshes the grid.
    ''' </summary>
    Public Sub AceptarLinea(Optional ByVal bInfoProcesos As Boolean = False, Optional ByVal bNoMostrarDetalles As Boolean = False)
        Dim strRef As String
        Dim sInCidencia As String
        Dim strUsuario As String
        Dim numUser As String

        ' numUser is the document number, or the user's number when the document has none. It is
        ' the key under which change incidences are logged.
        If txtNumeroDoc.Text = "" Then
            numUser = objFunciones.UsuarioNum
        Else
            numUser = txtNumeroDoc.Text
        End If
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If
        ' A quantity of 0 is accepted as 1.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If
        ' A discount on a zero price is dropped. For example, price 0 with 10% becomes 0%, so the
        ' line carries no orphan discount.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        ' Vinculo looks the typed reference up in Articulos.strReferencia. An empty result is
        ' treated as a nonexistent article, and the line is refused.
        strRef = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        If strRef = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe", False, False, False, "Introduzca una Referencia Válida", "")
            txtReferencia.Focus()
            Exit Sub
        End If
        ' The minimum applies only when the article's flag is set and the minimum is positive. For
        ' example, with a minimum of 10, a quantity of 4 is rejected and focus goes back to the
        ' quantity.
        If struControlArticulo.bMinCompra Then
            If struControlArticulo.nMinimoCompra > 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoCompra Then
                    objMsgBoxVoz.Show("No se Pueden Comprar Cantidades Menores a la del Mínimo de Compra", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' In rental-company mode, articles marked bNoAplicarCoef always have the coefficient
        ' checkbox cleared before the line is stored.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            If struControlArticulo.bNoAplicarCoef Then
                chkAplicarCoef.Checked = False
            End If
        End If

        ' The typed price and discount are compared with the article's original values held in
        ' struControlArticulo. Each value that differs logs its own incidence. For example, a
        ' price of 12 typed as 10 logs "Precio: 12 por 10".
        If ((struControlArticulo.nPrecioReal <> txtPrecio.EditValue) Or
            (struControlArticulo.nDtoReal <> txtPorDto.EditValue)) Then

            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                sInCidencia = "Cambio del Precio del Articulo " +
                              txtReferencia.Text + " " +
                              txtDescripcion.Text +
                              "   Precio: " + struControlArticulo.nPrecioReal.ToString + " por " + txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", numUser, sInCidencia)
            End If
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                sInCidencia = "Cambio del % de Descuento del Articulo " +
                              txtReferencia.Text + " " +
                              txtDescripcion.Text +
                              "   % Dto: " + struControlArticulo.nDtoReal.ToString + " por " + txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", numUser, sInCidencia)
            End If
        End If
        ' Both originals are zeroed after logging, so the next comparison starts from 0 unless
        ' they are loaded again.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0


        If Not txtNumeroDoc.Text = "" Then
            strUsuario = txtNumeroDoc.Text
        Else
            strUsuario = objFunciones.UsuarioNum
        End If


        ' The line is stored first. For lots, the composition is then loaded from the same
        ' reference and the quantity text.
        AltasLineasDetalle("", bInfoProcesos)

        ' Each progress message is appended and selected, so the newest one is visible. DoEvents
        ' repaints the list before the composition load starts.
        If chkLote.EditValue = True Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Cargando Composición del Lote " + txtReferencia.Text + " " + txtDescripcion.Text + "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
            End If
            CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False, bInfoProcesos)
        End If
        ' The group and subgroup chosen for this line are cleared, so the next line starts without
        ' them.
        sGrupoRef = ""
        sSubGrupoRef = ""
        If Not bNoMostrarDetalles Then
            MostrarDetalles()
        End If
        ' In move-lines mode the lines are renumbered and shown again, sorted ascending by the
        ' order column. Focus goes to the row held in nPosicionnNumLineaDocumento. This runs even
        ' when bNoMostrarDetalles is set.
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

        If Not bNoMostrarDetalles Then
            MostrarTotales()
        End If

        ' The editor is cleared and focus returns to the reference, ready for the next line.
        BorrarDatos()
        txtReferencia.Focus()


    End Sub

#End Region

#Region "Botones Detalle de Lineas"
    ''' <summary>
    ''' The button stays disabled while the line is processed, so a second click cannot start a
    ''' second add. The frame shows page index 6 with an emptied lstProcesos during the work, then
    ''' returns to page 0.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        btnOK.Enabled = False
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        Application.DoEvents()
        GridHisto.Visible = False

        ' Availability is checked only when availability control is configured and the line is a
        ' rental. A reference of exactly "." is skipped. AceptarLinea then runs with progress
        ' messages on.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And Not txtReferencia.Text = "." Then
            AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
        End If
        AceptarLinea(True)

        NavigationFrameDetalle.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()


    End Sub

    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

    ''' <summary>
    ''' On Enter, blank price and discount become 0. Articles flagged bSinDto get a 0% discount, and
    ''' the amount is not recalculated here. Other articles get txtImporte from CalculaImporte. On
    ''' Space, the discount formula dialog supplies the real discount and stores its formula text in
    ''' sFormulaDto.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If
            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If
            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If
            If struControlArticulo.bSinDto Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If
        If e.KeyCode = Keys.Space Then
            Dim frm As New Auxiliares.frmFormulaDto
            frm.ShowDialog()
            txtPorDto.EditValue = frm.txtDtoReal.EditValue
            sFormulaDto = frm.txtFormula.Text
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, blank discount and price become 0 before the amount is recalculated, so
    ''' CalculaImporte always receives numbers in both fields.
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
    ''' On Enter, the quantity is normalised (0 becomes 1), rental availability is checked and the
    ''' amount is recalculated. In TPV mode the line is then accepted at once through btnOK_Click,
    ''' without going through price or discount.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And Not txtReferencia.Text = "." Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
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
    ''' Each lookup popup is delegated to sluePopupIntro.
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
    ''' When the group lookup closes, the description of the focused row is copied into txtGrupoRef
    ''' and focus moves on to the quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        Me.txtGrupoRef.Text = Me.slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        Me.txtSubGrupoRef.Text = Me.slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' With no reference, nothing happens. Otherwise the focused coefficient's numDia becomes the
    ''' rental days, and the line is accepted straight away.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the coefficient lookup in step with days typed by hand.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub


    ''' <summary>
    ''' Enter with text resolves the reference in stages. Each of the first three stages reads the
    ''' Busquedas row for Articulos and its own field. bActivo enables the stage, and sContiene
    ''' chooses a contains match ('%x%') over a starts-with match ('x%'). The first stage that
    ''' yields a single article calls InformacionRef and stops. F7 does nothing here, and Enter on
    ''' an empty field keeps focus on the reference.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown

        If (txtReferencia.Text = "") And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()

        ElseIf e.KeyCode = Keys.F7 Then
            Exit Sub
        ElseIf (txtReferencia.Text <> "") And e.KeyCode = Keys.Enter Then
            Dim dtRes As DataTable
            Dim drRes As DataRow
            Dim sStrSQL As String
            Dim strAuxi As String
            Dim sRefSQL As String

            ' Quotes are doubled so the typed text can sit inside the SQL string literals built
            ' below. For example, AB'1 becomes AB''1.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            sRefSQL = txtReferencia.Text.Replace("'", "''")

            'CASO PARA CONSULTAR SI HAY REFERENCIA CON ESE TEXTO EN LA REFERENCIA
            sStrSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dtRes = objFunciones.LlenarDataTable(sStrSQL)
            If dtRes.Rows.Count > 0 Then
                drRes = dtRes.Rows(0)
                If drRes("bActivo") = True Then
                    If drRes("sContiene") = True Then
                        ' For example, "AB" matches "XAB1" with sContiene, but only references
                        ' starting with "AB" without it.
                        sStrSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" + sRefSQL + "%'"
                    Else
                        sStrSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" + sRefSQL + "%'"
                    End If
                    dtRes = objFunciones.LlenarDataTable(sStrSQL)
                    If dtRes.Rows.Count > 0 Then
                        drRes = dtRes.Rows(0)
                        If dtRes.Rows.Count = 1 Then
                            InformacionRef(drRes("strReferencia"), False)
                            Exit Sub
                        Else
                            ' Several matches open the search dialog, which is given this form and
                            ' the typed text. The grid and totals are refreshed after it closes,
                            ' and focus moves to the quantity.
                            Dim bs As New frmBusquedaArtiDocs
                            bs.frm = Me
                            bs.scBuscarAltas.Text = txtReferencia.Text
                            bs.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'CASO PARA CONSULTAR SI HAY REFERENCIA POR REFERENCIA PROVEEDOR
            sStrSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtRes = objFunciones.LlenarDataTable(sStrSQL)
            ' Supplier-reference stage. Without sContiene, it does an exact lookup on the field
            ' named in sCampo and then on strModelo. With sContiene, one query takes strRefProve
            ' by contains or strModelo by exact match. Only a single hit is used here, and several
            ' hits fall through to the description stage.
            If dtRes.Rows.Count > 0 AndAlso dtRes.Rows(0)("bActivo") = True Then
                drRes = dtRes.Rows(0)
                If drRes("sContiene") = False Then
                    strAuxi = objFunciones.Vinculo("Articulos", "strReferencia", drRes("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If Not strAuxi = "" Then
                        txtReferencia.Text = strAuxi
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If

                    'PARA QUE REALICE LA BUSQUEDA POR MODELO
                    strAuxi = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If Not strAuxi = "" Then
                        txtReferencia.Text = strAuxi
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                Else
                    sStrSQL = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" + sRefSQL + "%' OR strModelo='" + sRefSQL + "'"
                    dtRes = objFunciones.LlenarDataTable(sStrSQL)
                    If dtRes.Rows.Count > 0 Then
                        drRes = dtRes.Rows(0)
                        If dtRes.Rows.Count = 1 Then
                            InformacionRef(drRes("strReferencia"), False)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'CASO PARA CONSULTAR SI HAY DESCRIPCION EN ARTICULO
            sStrSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            ' Description stage, the same as the reference stage but on strDescripcion. Several
            ' matches open the search dialog.
            dtRes = objFunciones.LlenarDataTable(sStrSQL)
            If dtRes.Rows.Count > 0 Then
                drRes = dtRes.Rows(0)
                If drRes("bActivo") = True Then
                    If drRes("sContiene") = True Then
                        sStrSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" + sRefSQL + "%'"
                    Else
                        sStrSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" + sRefSQL + "%'"
                    End If
                    dtRes = objFunciones.LlenarDataTable(sStrSQL)
                    If dtRes.Rows.Count > 0 Then
                        drRes = dtRes.Rows(0)
                        If dtRes.Rows.Count = 1 Then
                            InformacionRef(drRes("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim bs As New frmBusquedaArtiDocs
                            bs.frm = Me
                            bs.scBuscarAltas.Text = txtReferencia.Text
                            bs.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' The alias stage always matches by prefix and does not depend on Busquedas. One alias
            ' gives its reference directly. Several open frmSelecAlias, which writes the chosen
            ' reference into txtReferencia before InformacionRef reads it. No match leaves
            ' everything as it was.
            sStrSQL = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" + sRefSQL + "%'"
            dtRes = objFunciones.LlenarDataTable(sStrSQL)
            If dtRes.Rows.Count = 1 Then
                drRes = dtRes.Rows(0)
                txtReferencia.Text = drRes("sReferencia")
                InformacionRef(txtReferencia.Text, False)
                Exit Sub
            ElseIf dtRes.Rows.Count > 1 Then
                Dim frm As New frmSelecAlias
                frm.sAlias = txtReferencia.Text
                frm.txtReferencia = Me.txtReferencia
                frm.ShowDialog()
                Call InformacionRef(txtReferencia.Text, False)
            Else

            End If
        Else

        End If

    End Sub


    ''' <summary>
    ''' Cancelling only clears the editor; lines already added are kept.
    ''' </summary>
    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    ''' <summary>
    ''' Opens the article search with no preset text. The grid and totals are then refreshed,
    ''' because lines may have been added from the dialog.
    ''' </summary>
    Private Sub cmdF7Ref_Click(sender As Object, e As EventArgs) Handles cmdF7Ref.Click

        Dim bs As New frmBusquedaArtiDocs
        bs.frm = Me
        bs.ShowDialog()
        MostrarDetalles()
        MostrarTotales()
        txtCantidad.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' Choosing a warehouse shows that warehouse's history for the current reference. It is skipped
    ''' while the reference is empty.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If Not txtReferencia.Text = "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    ''' <summary>
    ''' Leaving any of the three amount fields recomputes the special price block.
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

    ''' <summary>
    ''' Works out the special price block. The base is the sum of the three amount fields, VAT is
    ''' fixed at 21% of the base, and the surcharge is 5.2% only when the VAT regime reads
    ''' "Recargo". Example: base 100 gives VAT 21, surcharge 5.2 and total 126.2. With a base of 0,
    ''' the VAT, surcharge and total are 0.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            Me.txtIVAesp.EditValue = (Me.txtBIesp.EditValue * 21) / 100
            If Me.cboRegiIva.Text = "Recargo" Then
                Me.txtREesp.EditValue = (Me.txtBIesp.EditValue * 5.2) / 100
            Else
                Me.txtREesp.EditValue = 0
            End If
            Me.txtImpTotalesp.EditValue = (Me.txtBIesp.EditValue + Me.txtIVAesp.EditValue) + Me.txtREesp.EditValue
        Else
            Me.txtIVAesp.EditValue = 0
            Me.txtREesp.EditValue = 0
            Me.txtImpTotalesp.EditValue = 0
        End If

    End Sub

    ''' <summary>
    ''' Sends focus back to the reference while it is empty, so the description is not filled in
    ''' before an article is chosen.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(sender As Object, e As EventArgs)
        If txtReferencia.Text = "" Then
            Me.txtReferencia.Focus()
        End If
    End Sub

End Class
