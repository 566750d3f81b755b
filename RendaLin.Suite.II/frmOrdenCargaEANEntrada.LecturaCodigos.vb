' Handles barcode reading on the return-of-rented-material form: an Enter in the barcode box or
' the quantity box starts processing, and grouping codes and lot-linked codes are expanded into
' their member EANs. Each EAN is written into txtCodBarras and passed to BuscarCodigoBarras, so
' txtCodBarras and txtCantidad act as shared state between these methods and that call.
' EstadoCodigoBarras rejects a barcode by writing two lines into lstDevoluciones and playing an
' error sound. ActualizarControlDisponibilidad lowers rented quantities for the current delivery
' note. A grid event supplies the icon images shown in unbound columns.
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, returning False. It returns
    ''' True only when the EAN is on a load order, is not in a pending repair and, when checked, is
    ''' not in the loss agenda.
    ''' </summary>
    Private Function EstadoCodigoBarras(sEan As String, bNoComprobarPerdidas As Boolean, bPorCantidad As Boolean) As Boolean
        Dim sSQL As String
        Dim sDato As String
        Dim sTexto As String

        sDato = ""
        ' An empty result from Vinculo is treated as "no matching row", meaning the EAN was never
        ' loaded out on any order.
        sDato = modInicio.objFunciones.Vinculo("OrdenesCargaEAN", "strEan", "strEan", sEan, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
        If sDato = "" Then
            ' The list shows the text of txtCodBarras, not sEan, followed by the reason; selecting
            ' the last item scrolls the reason into view.
            lstDevoluciones.Items.Add(txtCodBarras.Text)
            lstDevoluciones.Items.Add("NO está Alquilado")
            objMsgBoxVoz.AlertaSonoraError("")
            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
            EstadoCodigoBarras = False
            Exit Function
        End If

        'Buscamos en el Servicio Tecnico
        sDato = ""
        ' Only repair orders whose strEstado is 'Pendiente' block the return; repair orders in any
        ' other state are ignored.
        sDato = modInicio.objFunciones.Vinculo("OrdenReparacion", "strEan", "strEan", sEan, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, " AND strEstado='Pendiente'")
        If sDato <> "" Then
            lstDevoluciones.Items.Add(txtCodBarras.Text)
            lstDevoluciones.Items.Add("Se Encuentra en el S.A.T.")

            objMsgBoxVoz.AlertaSonoraError("")

            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
            EstadoCodigoBarras = False
            Exit Function
        End If

        ' The loss-agenda check runs only when both flags are False, so either quantity-based
        ' processing or an explicit skip bypasses it.
        If bNoComprobarPerdidas = False And bPorCantidad = False Then
            'Buscamos en Agenda de Pérdidas
            sDato = ""
            sDato = modInicio.objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", sEan, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")
            If sDato <> "" Then

                lstDevoluciones.Items.Add(txtCodBarras.Text)
                lstDevoluciones.Items.Add("Se Encuentra la Agenda de Pérdidas")

                objMsgBoxVoz.AlertaSonoraError("")

                lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                EstadoCodigoBarras = False
                Exit Function
            End If
        End If

        EstadoCodigoBarras = True

    End Function
    ''' <summary>
    ''' Spreads nCantidad over the delivery-note lines for sRef, taking them in ascending
    ''' numCantidad order. Example: nCantidad=5 and two lines with 3 and 4 available. The first line
    ''' has 3 subtracted, reaches 0 and is deleted, leaving 2. The second line has 2 subtracted,
    ''' leaving 2 rented, and 2-4=-2 ends the loop.
    ''' </summary>
    Private Sub ActualizarControlDisponibilidad(sRef As String, nCantidad As Integer)
        Dim sSQL As String
        Dim dtDatos As DataTable
        Dim drLinDato As DataRow
        Dim nDisponibles As Single

        ' Without an order number there is no delivery-note context, so nothing is updated.
        If sNumPedido = "" Then Exit Sub

        sSQL = "SELECT nIdConAlbCliente " &
            "FROM ConAlbClientes " &
            "WHERE strNumAlbaran='" & Replace(Me.lblNumAlbaran.Text, "'", "''") & "' AND " &
                "strReferencia = '" & Replace(sRef, "'", "''") & "'" & " ORDER BY numCantidad "

        dtDatos = modInicio.objFunciones.LlenarDataTable(sSQL)

        If dtDatos.Rows.Count = 0 Then Exit Sub

        drLinDato = dtDatos.Rows(0)
        For Each drLinDato In dtDatos.Rows
            ' The available amount is read per line, matching on reference, delivery note and line
            ' id.
            nDisponibles = modInicio.objFunciones.Vinculo("ControlDisponibles", "numAlquiladas", "strReferencia", sRef, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Numero, " AND strNumAlbaran='" & Replace(Me.lblNumAlbaran.Text, "'", "''") & "' AND nIdLinAlbaran=" & drLinDato("nIdConAlbCliente"))
            ' When the remaining quantity covers the whole line, only what is available is
            ' subtracted, so the line never goes below zero.
            If nCantidad >= nDisponibles Then
                sSQL = "UPDATE ControlDisponibles SET numAlquiladas=numAlquiladas-(" &
                        modInicio.objFunciones.PuntosXComas(nDisponibles, False) & ") WHERE " &
                        "strReferencia='" & Replace(sRef, "'", "''") & "' AND " &
                        "strNumAlbaran='" & Replace(Me.lblNumAlbaran.Text, "'", "''") & "' AND " &
                        "nIdLinAlbaran=" & drLinDato("nIdConAlbCliente")
                modInicio.objFunciones.ExecuteSql(sSQL)
            Else
                sSQL = "UPDATE ControlDisponibles SET numAlquiladas=numAlquiladas-(" &
                    modInicio.objFunciones.PuntosXComas(nCantidad, False) & ") WHERE " &
                        "strReferencia='" & Replace(sRef, "'", "''") & "' AND " &
                        "strNumAlbaran='" & Replace(Me.lblNumAlbaran.Text, "'", "''") & "' AND " &
                        "nIdLinAlbaran=" & drLinDato("nIdConAlbCliente")
                modInicio.objFunciones.ExecuteSql(sSQL)
            End If

            ' Lines whose rented count has reached zero are removed after every update, whether or
            ' not the line was fully consumed.
            sSQL = "DELETE FROM ControlDisponibles WHERE numAlquiladas=0 AND " &
                    "strReferencia='" & Replace(sRef, "'", "''") & "' AND " &
                        "strNumAlbaran='" & Replace(Me.lblNumAlbaran.Text, "'", "''") & "' AND " &
                        "nIdLinAlbaran=" & drLinDato("nIdConAlbCliente")
            modInicio.objFunciones.ExecuteSql(sSQL)

            ' nDisponibles is subtracted even when the line only partly absorbed the quantity, so
            ' the result goes to zero or below and the loop ends.
            nCantidad = nCantidad - nDisponibles
            If nCantidad <= 0 Then Exit Sub

        Next

    End Sub
    Private Sub txtCantidad_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Quantities above 10000 are silently ignored and nothing is processed.
            If Me.txtCantidad.EditValue > 10000 Then Exit Sub
            BuscarCodigoBarras(False)
        End If

    End Sub
    Private Sub txtCodBarras_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodBarras.KeyDown

        If e.KeyCode = Keys.Enter Then
            CodBarras()
        End If

    End Sub
    ''' <summary>
    ''' Entry point for a scanned code. Its flow is: validate the code, block confirm-quantity items
    ''' when there is no order, possibly swap the EAN for the order's warehouse, ask for a quantity,
    ''' or expand grouping and lot codes.
    ''' </summary>
    Private Sub CodBarras()
        Dim sRef As String
        Dim sEan As String
        Dim bConfirmaCantidad As Boolean
        Dim bLote As Boolean
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nIdAlmacen As Integer

        Dim strAgrupaciones As String
        Dim stableAgrupaciones As DataTable
        Dim drAgrupaciones As DataRow


        ' An empty box only returns focus, so a stray Enter does nothing.
        If txtCodBarras.Text = "" Then
            txtCodBarras.Focus()
            Exit Sub
        End If

        sEan = txtCodBarras.Text
        ' The reference is looked up from the EAN; sEan keeps the scanned value even if the box is
        ' later rewritten.
        sRef = modInicio.objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, "")

        bConfirmaCantidad = modInicio.objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Boolean, "")
        ' Confirm-quantity articles need an order number (sNumPedido) to be returned through this
        ' path.
        If Me.sNumPedido = "" And bConfirmaCantidad Then
            objMsgBoxVoz.Show("NOTA: Este Articulo es de 'Confirmar Cantidad'" & vbNewLine &
                              "No se Permite Realizar la Devolución desde la Opción de 'Devolución Masiva'" & vbNewLine &
                              "Utilice la Opción 'Entradas de Material por Eventos'", False, False, False, "", "")
            Exit Sub
        End If

        ' In multi-warehouse mode, if the scanned EAN belongs to the selected delegation's
        ' warehouse, the box is replaced by the EAN of the same reference in the warehouse the
        ' order's material left from (numSalidas>0). The first such row is used.
        If objConfiguracion.struConfiGeneral.bMultiAlmacen And bConfirmaCantidad Then
            'Probar si lo Miramos con la Delegacio seleccionada
            sSql = "SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numCdAlmacen=" & Me.slueAlmaDelegacion.EditValue

            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count = 1 Then
                sSql = "SELECT numCdAlmacen FROM OrdenesCargaEAN WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND numSalidas>0 AND sTRNumPedido='" & Replace(Me.sNumPedido, "'", "''") & "'"
                dt = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    nIdAlmacen = dr("numCdAlmacen")
                    sSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND numCdAlmacen=" & nIdAlmacen
                    dt = objFunciones.LlenarDataTable(sSql)
                    If dt.Rows.Count > 0 Then
                        dr = dt.Rows(0)
                        txtCodBarras.Text = dr("strEan")
                    End If

                End If
            End If

        End If


        ' Confirm-quantity items stop here with the quantity controls shown and defaulted to 1.
        ' Processing resumes when Enter is pressed in txtCantidad.
        If bConfirmaCantidad Then
            Me.lblAvisoRef.Visible = True
            Me.txtCantidad.Visible = True
            Me.lblCantidad.Visible = True
            Me.cmdCancel.Visible = True
            Me.txtCantidad.EditValue = 1
            objMsgBoxVoz.AlertaSonoraTraspaso("")
            txtCantidad.Focus()
            Exit Sub
        End If


        ' Codes starting with "83" are handled as grouping codes; each EAN in the grouping detail
        ' is processed in turn.
        If Microsoft.VisualBasic.Left$(txtCodBarras.Text, 2) = "83" Then
            'Se da como Ean recogido todos los Eans que forman la Agrupacion
            AbrirFrmEspere()
            'Buscamos en Detalle de la Agrupación
            strAgrupaciones = "SELECT strEan, bolConfirCantLaser, nCantiAgrupacion FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion='" & Replace(txtCodBarras.Text, "'", "''") & "'"
            stableAgrupaciones = objFunciones.LlenarDataTable(strAgrupaciones)

            If stableAgrupaciones.Rows.Count > 0 Then
                ' The box is hidden while its text is rewritten for each member EAN and shown
                ' again afterwards.
                txtCodBarras.Visible = False
                For Each drAgrupaciones In stableAgrupaciones.Rows
                    txtCodBarras.Text = drAgrupaciones("strEan")
                    ' Only members flagged as confirm-quantity set txtCantidad; other members
                    ' reuse whatever value the box already held.
                    If drAgrupaciones("bolConfirCantLaser") = True Then
                        Me.txtCantidad.EditValue = objFunciones.QuitarNuloN(drAgrupaciones("nCantiAgrupacion"))
                    End If
                    Me.BuscarCodigoBarras(False)
                Next
                txtCodBarras.Visible = True
                txtCodBarras.Focus()
            End If
            CerrarFrmEspere()
        Else

            ' An ordinary code is processed once. Then, if lot association is checked and the
            ' article is a lot, every EAN related to it is processed too; the lot is looked up
            ' using sRef as strLote.
            Me.BuscarCodigoBarras(False)
            If Me.chkLotesAso.Checked Then
                bLote = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", sRef, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Boolean, "")
                If bLote Then
                    AbrirFrmEspere()
                    sSql = "SELECT strEan FROM Lotes_Eans_Relacion WHERE strLote='" & Replace(sRef, "'", "''") & "'"
                    dt = objFunciones.LlenarDataTable(sSql)
                    If dt.Rows.Count > 0 Then
                        For Each dr In dt.Rows
                            txtCodBarras.Text = dr("strEan")
                            BuscarCodigoBarras(False)
                            ' Lets the form repaint between EANs while the wait window is shown.
                            Application.DoEvents()
                        Next
                    End If
                    CerrarFrmEspere()
                End If
            End If
        End If
        ' Restores the barcode box on every path that reaches the end, including after a grouping
        ' expansion.
        txtCodBarras.Visible = True
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Supplies images for unbound columns: fixed icons for the delete and repair columns. The
    ''' sub-rental return column shows the return icon only when the row's bolSubAlquiler is True,
    ''' and a blank image otherwise.
    ''' </summary>
    Private Sub GridAlquiladoView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridAlquiladoView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgEliminarEan" Then
                    e.Value = My.Resources.Resources.Cancel_32x32
                End If
                If e.Column.FieldName = "imgOrdenRepa" Then
                    e.Value = My.Resources.Resources.Martillo
                End If
                If e.Column.FieldName = "imgDevolSubAlquiler" Then
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolSubAlquiler")) = True Then
                        e.Value = My.Resources.Resources.DevolProv
                    Else
                        e.Value = My.Resources.Resources.BLANCO
                    End If
                End If
            Catch ex As Exception
                ' A failure while reading a cell is shown as an alert instead of propagating out
                ' of the grid's data request.
                objMsgBoxVoz.Alerta(ex.Message, Nothing)
            End Try
        End If
    End Sub


End Class
