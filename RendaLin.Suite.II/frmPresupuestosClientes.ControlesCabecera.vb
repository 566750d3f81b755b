' Handles the header-area events of the customer quote form: toolbar and navigation buttons, the
' date, tax and discount editors, and the document number fields. Many handlers check the
' toolbar's mode string. Outside "CONSULTAS" they recompute totals through CalcularIva, and in
' "CONSULTAS" they put back the stored PreClientes value read through objFunciones.Vinculo, so
' viewing a quote leaves its figures unchanged. The largest path splits a quote into one sales
' order per pending start date, fixes each order's dates, marks the quote finished and opens the
' last order. Several handlers pass a key to other forms through the shared
' Funciones.clsFunciones.sItemBuscarKeyDown before opening them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Xml
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.ExpressApp
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.Tutorials
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports
Imports System.ComponentModel
Imports System.Security.AccessControl
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.DocumentView

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the reference-group dialog for this quote's lines in ConPreClientes, with row and line
    ''' id set to zero and this form set as the caller. CargaGrupos runs before ShowDialog so the
    ''' modal dialog opens already filled.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        Dim ofrmGrupos As New frmGruposRefDocu

        ofrmGrupos.frmQueLLama = Me
        ofrmGrupos.sTabla = "ConPreClientes"
        ofrmGrupos.nRow = 0
        ofrmGrupos.sNumDoc = txtNumeroDoc.Text
        ofrmGrupos.sNomCampo = "strNumPresupuesto"
        ofrmGrupos.nIdLinea = 0
        ofrmGrupos.sIdLinea = "nIdConPreCliente"

        ofrmGrupos.CargaGrupos()

        ofrmGrupos.ShowDialog()
    End Sub
    ''' <summary>
    ''' Only this button passes True to ControlFechas; the two date editors pass False on every text
    ''' change.
    ''' </summary>
    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub
    ''' <summary>
    ''' Creates one sales order for each distinct start date among lines not fully served
    ''' (numServidas&lt;&gt;numCantidad). Each date is confirmed on its own, and only accepted dates
    ''' produce an order.
    ''' </summary>
    Private Sub nbCrearVariosPed_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrearVariosPed.ElementClick
        Dim sDocGenerado As String = ""
        Dim sExpre As String
        Dim dtFechas As DataTable
        Dim drFechas As DataRow
        Dim sMensaje As String
        Dim dtFechasInicio As DataTable
        Dim drFechasInicio As DataRow


        ' Orders can be created only in CONSULTAS mode; any other mode shows a message and stops.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Crear Pedidos Agrupando por Fecha de Inicio de los Articulos?", , True) <> MsgBoxResult.Yes Then Exit Sub

        ' Single quotes in the quote number are doubled before being placed in the SQL literal, so
        ' A'1 becomes A''1.
        sExpre = " SELECT DISTINCT fecFechaInicio FROM ConPreClientes " & _
                     "WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND numServidas<>numCantidad"
        dtFechas = objFunciones.LlenarDataTable(sExpre)
        If dtFechas.Rows.Count > 0 Then
            For Each drFechas In dtFechas.Rows
                ' sExpre is reused as an extra WHERE clause passed to CrearDocumento, so only this
                ' date's lines are copied. The date goes in through its default string conversion.
                sExpre = " AND fecFechaInicio='" & drFechas("fecFechaInicio") & "'"
                If objMsgBoxVoz.Show("¿Desea Crear un Pedido con Fecha " & drFechas("fecFechaInicio") & " ?", , True) = MsgBoxResult.Yes Then

                    AbrirFrmEspere()
                    ' CrearDocumento returns the new order number. sDocGenerado holds only the
                    ' latest one, and the code after the loop uses that value.
                    sDocGenerado = CrearDocumento("Presupuesto Venta", txtNumeroDoc.Text, Nothing, sExpre, False, False)
                    ' The new order's delivery date becomes the latest fecFechaFin among its
                    ' lines, and its request date becomes the group's start date. With lines
                    ' ending on day 3 and day 7, the delivery date is day 7.
                    sExpre = "SELECT MAX(fecFechaFin) AS fFinMax FROM ConPedClientes WHERE strNumPedido='" & Replace(sDocGenerado, "'", "''") & "'"
                    dtFechasInicio = objFunciones.LlenarDataTable(sExpre)
                    If dtFechasInicio.Rows.Count > 0 Then
                        drFechasInicio = dtFechasInicio.Rows(0)
                        sExpre = "UPDATE PedClientes SET fecFechaSolicitud='" & drFechas("fecFechaInicio") & "', fecFechaEntrega='" & drFechasInicio("fFinMax") & "' WHERE strNumPedido='" & Replace(sDocGenerado, "'", "''") & "'"
                        objFunciones.ExecuteSql(sExpre)
                    End If

                    ' Adds one order number per line to the summary shown after the loop.
                    sMensaje = sMensaje & sDocGenerado & vbCrLf
                    PasarConversacionesDocNew("PreClientes", txtNumeroDoc.Text, sDocGenerado)

                    If objConfiguracion.struConfiGeneral.UtilEan Then
                        objOrdenCarga.CrearOrdenCargaEAN(sDocGenerado)
                    End If

                    ' For rentals, two control entries are written: one for the quote passing to
                    ' an order and one for the new order.
                    If chkAlquiler.EditValue = True Then
                        InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Presupuesto Venta", objFunciones.Usuario, "PRESUPUESTO PEDIDO")
                        InsertarLineaControlAlquiler(sDocGenerado, "Pedido Venta", objFunciones.Usuario, "NUEVO PEDIDO")
                    End If

                    ' The rental alerts are refreshed for each created order, once for the quote
                    ' with True and once for the order with False.
                    objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, True)
                    objAvisosAlquiler.PedidosClientes(sDocGenerado, False)
                    ' Closes the wait form opened above, inside the same accepted-date branch.
                    CerrarFrmEspere()

                End If

            Next
        End If

        ' If no order was created, because every prompt is declined or no pending lines exist, the
        ' quote keeps its status, no summary is shown and no order form opens.
        If sDocGenerado = "" Then Exit Sub

        ' This runs after the loop however many dates were accepted, once at least one order exists.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strEstado='Finalizado' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
        ' Sets the combo so the screen shows the status just written, without reloading the
        ' document.
        cboEstado.Text = "Finalizado"

        objMsgBoxVoz.Show("Se han Creado los siguientes Pedidos: ", , , , sMensaje)
        ' With several dates, the key handed to the order form is the last order created.
        Funciones.clsFunciones.sItemBuscarKeyDown = sDocGenerado
        AbrirPedidoVenta(frmPedidosClientes, True)

    End Sub
    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub
    Private Sub nbContrato_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbContrato.ElementClick

        ' Under these two palettes, the button colours are reset to the theme's normal look before
        ' the toggle below.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbContrato.[Appearance].BackColor = System.Drawing.Color.WhiteSmoke
            nbContrato.[Appearance].ForeColor = System.Drawing.Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbContrato.[Appearance].BackColor = System.Drawing.Color.Transparent
            nbContrato.[Appearance].ForeColor = System.Drawing.Color.White
        End If

        ' Page 2 of the detail frame is the contract page. Clicking again while it is shown
        ' returns to page 0. Otherwise page 2 opens only if the button is not already LimeGreen.
        If NavigationFrameDetalle.SelectedPageIndex = 2 Then
            NavigationFrameDetalle.SelectedPageIndex = 0
        Else
            If nbContrato.Appearance.BackColor <> Color.LimeGreen Then
                NavigationFrameDetalle.SelectedPageIndex = 2
                nbContrato.Appearance.BackColor = System.Drawing.Color.LimeGreen
                nbContrato.Appearance.ForeColor = System.Drawing.Color.White

                ' Opening the contract page hides the article entry panel and shows the button
                ' that reopens it. cmdSalirDetalles does the same.
                cmdOcultarPanelAltas.Visible = False
                cmdMostrarPanelAltas.Visible = True
                NavigationAltasRef.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' After the FormasPago auxiliary dialog closes, the payment lookup is reloaded so any methods
    ''' added there appear.
    ''' </summary>
    Private Sub btnFormaPago_Click(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        Dim ofrmV As New Auxiliares.frmAuxiliar

        ofrmV.sTabla = "FormasPago"
        ofrmV.ShowDialog()
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

    End Sub
    ''' <summary>
    ''' Reloads both transport lookups, the main one and the Rec one, from the same transporter
    ''' list.
    ''' </summary>
    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click
        objSlueGrid.CargarTransportistas(Me.slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(Me.slueViewTransportistaRec, slueTransportistaRec)
    End Sub
    Private Sub btnRepre_Click(sender As Object, e As EventArgs) Handles btnRepre.Click
        objSlueGrid.CargarRepresentantes(Me.slueViewRepresentante, slueRepresentante)
    End Sub
    ''' <summary>
    ''' Resolves the typed code against Clientes. A result of 0 stops here, so the customer form
    ''' opens only for a code that Vinculo resolves to a nonzero number.
    ''' </summary>
    Private Sub cmdFicha_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFicha.ElementClick
        Dim lNumCliente As Long

        lNumCliente = objFunciones.Vinculo("Clientes", "numCdCliente", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")

        If lNumCliente = 0 Then Exit Sub

        AbrirFrmEspere()

        Funciones.clsFunciones.sItemBuscarKeyDown = lNumCliente
        AbrirClientes(frmClientes, True)
        CerrarFrmEspere()

    End Sub
    ''' <summary>
    ''' Opens the customer form as an MDI child of frmPrincipal, moves it to its first page and
    ''' starts a new record with Altas.
    ''' </summary>
    Private Sub nbAltaCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAltaCliPro.ElementClick

        AbrirFrmEspere()

        frmClientes.MdiParent = frmPrincipal
        frmClientes.Show()
        frmClientes.Focus()

        frmClientes.NavigationMAIN.SelectedPageIndex = 0
        frmClientes.Altas()
        CerrarFrmEspere()

    End Sub
    Private Sub nbCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCliPro.ElementClick
        ' The company list reloads only in ALTAS or CAMBIO CODIGO modes. Other modes only show a
        ' message.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS")
        End If
    End Sub
    Private Sub cmdAddReferencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub
    ''' <summary>
    ''' Opens page 1 of NavigationAltasRef as the article entry panel and marks the pending-info
    ''' button red. PanelAltaArticulos runs before focus is placed in the reference box for typing.
    ''' cmdSalirDetalles reverses the panel state.
    ''' </summary>
    Private Sub cmdAddRef()
        nbInfoPendientes.Appearance.BackColor = Color.Red
        tnpAñadir.Visible = True
        lblInfoOrganizarLineas.Visible = True

        NavigationAltasRef.SelectedPageIndex = 1

        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()
    End Sub
    ''' <summary>
    ''' Returns the panel to page 0 and hides it. The Añadir tab and its label stay visible in both
    ''' states.
    ''' </summary>
    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True
        lblInfoOrganizarLineas.Visible = True

        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub
    ''' <summary>
    ''' Any text change, including partial typing, calls ControlFechas(False). The start date editor
    ''' below does the same.
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Runs as the VAT regime dropdown closes. Outside CONSULTAS, the new regime recomputes tax and
    ''' special prices. In CONSULTAS, the combo is reset to the stored strRegiIva and the user is
    ''' told.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("PreClientes", "strRegiIva", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas")
        End If


    End Sub
    ''' <summary>
    ''' Switching between percentage and amount discount enables only one of the two editors. Both
    ''' are zeroed so a value from the previous mode never carries over, and then totals are
    ''' recomputed. In CONSULTAS the checkbox still toggles, but nothing else changes.
    ''' </summary>
    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                txtPorDtoComerial.Enabled = False
            End If

            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0
            CalcularIva()
        End If
    End Sub
    ''' <summary>
    ''' In CONSULTAS, any edit is discarded by reloading numDescuentoPP for this quote.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("PreClientes", "numDescuentoPP", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        End If


    End Sub
    ''' <summary>
    ''' Same pattern for the percentage discount, which is restored from numPorDtoPP in CONSULTAS.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("PreClientes", "numPorDtoPP", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        End If


    End Sub
    ''' <summary>
    ''' Same pattern for shipping costs, restored from numPortes.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("PreClientes", "numPortes", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        End If

    End Sub

    ''' <summary>
    ''' The financial surcharge editor lives inside the VAT summary control and reports focus loss
    ''' through an event. It follows the same recompute-or-restore rule, using numPorRecFin.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PreClientes", "numPorRecFin", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        End If

    End Sub
    ''' <summary>
    ''' Key events raised by the summary control's surcharge and retention editors both move focus
    ''' to txtPortes.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub
    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub
    ''' <summary>
    ''' Retention follows the same rule, restored from numPorRetencion.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("PreClientes", "numPorRetencion", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        End If
    End Sub
    ''' <summary>
    ''' Enter on shipping costs moves to the percentage discount, and Enter there moves back, so the
    ''' two fields form a loop.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub
    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub
    ''' <summary>
    ''' When SoloDocusUsu is set, typing a number never loads a document. Otherwise, Enter in
    ''' CONSULTAS builds the full number from series, year and number and loads it.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles txtNumero.KeyDown
        Dim sNumPresupuesto As String

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then

            sNumPresupuesto = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            Funciones.clsFunciones.sItemBuscarKeyDown = sNumPresupuesto
            CargarDocumento()
        End If

    End Sub
    Private Sub txtAño_TextChanged(sender As Object, e As EventArgs) Handles txtAño.TextChanged
        ' Exits when the series is empty or the year is not numeric, before CInt runs. The counter
        ' read is the column named after the series, in the Contadores row whose NomTabla is
        ' PRESUPUESTOSVENTAS followed by the year as an integer.
        If objFunciones.QuitarNulo(slueSerie.EditValue) = "" OrElse Not IsNumeric(txtAño.EditValue) Then Exit Sub
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueSerie.EditValue, "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
    End Sub
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        ' Splits the number into a 1-character series, a 4-character year and a 6-digit number,
        ' only in CONSULTAS. For example, B1234000057 gives series B, year 1234 and number 57.
        If txtNumeroDoc.Text = "" Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            ' CInt drops the leading zeros, so 000057 becomes 57.
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc.Text, 6))
        End If
    End Sub
    Private Sub chkCalculoAvanzado_CheckedChanged(sender As Object, e As EventArgs) Handles chkCalculoAvanzado.CheckedChanged

        ' With no detail rows, nothing happens. Showing the extra cost and profit columns also
        ' requires bNoVerPrecios to be False, but hiding them does not.
        If gridDetallesView.RowCount = 0 Then Exit Sub

        If chkCalculoAvanzado.Checked = True Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                gridDetallesView.Columns("numPorDtoProve").Visible = True
                gridDetallesView.Columns("numSubTotal").Visible = True
                gridDetallesView.Columns("numBene").Visible = True
                PanelBeneficio.Visible = True
                chkCalculoAvanzado.Visible = True
            End If
        Else
            gridDetallesView.Columns("numPorDtoProve").Visible = False
            gridDetallesView.Columns("numSubTotal").Visible = False
            gridDetallesView.Columns("numBene").Visible = False
            PanelBeneficio.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' This checkbox is visible only while it is checked.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked = True Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same rule for the sent checkbox.
    ''' </summary>
    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked = True Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The closed picture appears only while chkCerrado is checked.
    ''' </summary>
    Private Sub chkCerrado_CheckedChanged(sender As Object, e As EventArgs) Handles chkCerrado.CheckedChanged
        If chkCerrado.Checked = True Then
            picCerrado.Visible = True
        Else
            picCerrado.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The label gives the rental days in the singular only when the text is exactly 1, and in the
    ''' plural otherwise, so 3 gives Alquiler 3 Días. When there are zero days it shows just
    ''' Alquiler.
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                If txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = "Alquiler " & txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = "Alquiler " & txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Caption = "Alquiler"
            End If
        Else
            lblAlquiler.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the article's minimum sale quantity. A zero quantity becomes the minimum when one is
    ''' set, and a smaller quantity is raised to it. When bMinVenta is set, the quantity is rounded
    ''' up to a multiple of the minimum. After each change the amount is recomputed.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        Dim CocienteMinimoVenta As Double
        Dim nNumero As Long
        Dim NumeroDecimal As Double

        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
        Else
            If struControlArticulo.nMinimoVenta <> 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            End If

            If struControlArticulo.bMinVenta = True Then
                ' With a minimum of 6 and a quantity of 14, the quotient is 2.33, so nNumero is 2
                ' with a remainder. The quantity becomes 6*3 = 18. A quantity of 12 gives exactly
                ' 2 and stays 12.
                CocienteMinimoVenta = txtCantidad.EditValue / struControlArticulo.nMinimoVenta

                nNumero = Int(CocienteMinimoVenta)
                NumeroDecimal = CocienteMinimoVenta - nNumero

                If NumeroDecimal = 0 Then   'Es Exacta a la MinimaVenta
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * nNumero
                Else 'No es Exacta: redondear a MinimaVenta
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * (nNumero + 1)
                End If
            End If

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ' The series is read from the popup's focused row, because at close-up the editor's
        ' EditValue may not yet hold the new choice. It feeds both the rental check and the same
        ' counter lookup as txtAño_TextChanged, with no numeric guard on the year here.
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
    End Sub

End Class
