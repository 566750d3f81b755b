' Runs the billing and conversion actions of the client-quote form: it recalculates the
' special-price totals, turns the quote into a sales invoice or a sales order, and copies the
' quote's follow-up notes to the new order. Both conversion handlers need the form's toolbar in
' CONSULTAS mode and ask for confirmation. They show a wait form between AbrirFrmEspere and
' CerrarFrmEspere and update the quote's PreClientes row. They then store the new document number
' in clsFunciones.sItemBuscarKeyDown before opening the target form. The other handlers keep
' panels, the rental label, the footer page and the gasto columns in step with the record, and
' rerun the availability check when rental dates change while editing.
Imports System.Drawing.Drawing2D
Imports DevExpress.Mvvm.Native
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraScheduler.Drawing
Imports Google.Apis.Drive.v3.Data
Imports System.Drawing.Printing
Imports System.Linq.Expressions
Imports Funciones


Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each of the three special-price amount fields recomputes the totals when it loses focus, so
    ''' the totals only reflect an edit after the user leaves the field.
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
    ''' Derives the special base, VAT, surcharge and total from the three amounts. For example, 60 +
    ''' 30 + 10 gives a base of 100, VAT of 21, a surcharge of 5.2 under "Recargo" (otherwise 0) and
    ''' a total of 126.2.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        ' When the base is zero, the VAT, surcharge and total fields are zero.
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            ' The surcharge applies only when the regime combo text is exactly "Recargo". Any
            ' other text leaves it at zero.
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = (txtBIesp.EditValue * 5.2) / 100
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

    End Sub

    ''' <summary>
    ''' Invoices the whole quote. It checks the user's permission and CONSULTAS mode first, then
    ''' shows the client balance when there is one. It refuses whole-quote invoicing when
    ''' FacClientes already holds an invoice with this quote number.
    ''' </summary>
    Private Sub cmdCrearFacDePresu_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdCrearFacDePresu.ElementClick

        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS DE PRESUPUESTOS")
            Return
        End If

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        ' Any SaldoClientes row for the client opens frmSaldoClientes with the client's code and
        ' name before the invoice check runs. With no rows the form is not shown.
        Dim sSQL As String = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoClientes WHERE numCdCli=" & txtCodigo.EditValue & " ORDER BY fecFecha"
        Dim dtSAl As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtSAl.Rows.Count > 0 Then
            Dim frm As New frmSaldoClientes
            frm.lblCli.Text = slueNombre.Text
            frm.nCdCli = txtCodigo.EditValue
            frm.DoShow()
        End If

        sSQL = "SELECT strSerie,strNumFactura, strNomCliente, fecFecha, strNumPresupuesto, numTotalImporte FROM FacClientes WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        Dim dtFV As DataTable = objFunciones.LlenarDataTable(sSQL)
        ' An existing invoice means only partial invoicing is allowed. The altas panel is
        ' therefore opened on its first page, and focus goes to cmdCrear2FacDePresu, the button
        ' the message refers to.
        If dtFV.Rows.Count > 0 Then
            Dim dRow As DataRow = dtFV.Rows(0)
            objMsgBoxVoz.Show("Se ha Encontrado una Factura Asociada a este Presupuesto",,,, "Factura Nº " & dRow.Item("strNumFactura") & vbNewLine & "No se Puede Facturar Todo el Presupuesto, Utilice el Botón de Crerar Facturas" _
                    , "para Emitir una Factura por el Resto del Importe del Presupuesto")

            cmdOcultarPanelAltas.Visible = True
            cmdMostrarPanelAltas.Visible = False

            NavigationAltasRef.Visible = True
            NavigationAltasRef.SelectedPageIndex = 0

            cmdCrear2FacDePresu.Focus()
        Else
            Dim RespSN As MsgBoxResult
            Dim sFactura As String
            Dim sCif As String

            Dim objFac As New clsFacturarDocumentosSinVinculos
            RespSN = objMsgBoxVoz.Show("¿Desea Crear una Factura de este Presupuesto?",, True,,, "")

            If RespSN = MsgBoxResult.Yes Then
                AbrirFrmEspere()
                sCif = objConfiguracion.struConfiGeneral.CifEmp
                ' For the two listed CifEmp values, the invoice always uses series "E", and
                ' ImplementarHucha then receives the new number and the notes. For any other CIF,
                ' the chosen series is passed only when it differs from the quote's own series;
                ' otherwise an empty series is passed.
                Select Case sCif
                    Case "B03507647", "B54590831"

''''''''''''''''''Hucha 2

                        sFactura = objFac.CrearDocSinVinculo("Presupuesto", "Factura Venta", txtNumeroDoc.Text, chkGastosGenerales.Checked, "E")
                        ImplementarHucha(sFactura, memNotas.Text)

                    Case Else
                        If slueSerie.Text <> slueSerieElegida.Text Then
                            sFactura = objFac.CrearDocSinVinculo("Presupuesto", "Factura Venta", txtNumeroDoc.Text, chkGastosGenerales.Checked, slueSerieElegida.Text)
                        Else
                            sFactura = objFac.CrearDocSinVinculo("Presupuesto", "Factura Venta", txtNumeroDoc.Text, chkGastosGenerales.Checked, "")
                        End If
                End Select
                Application.DoEvents()
                ' An empty number from CrearDocSinVinculo ends the handler after closing the wait
                ' form, so PreClientes is not touched.
                If sFactura = "" Then CerrarFrmEspere() : Exit Sub

                ' Links the quote to the new invoice by writing its number into PreClientes.
                ' Single quotes are doubled so the values fit inside the SQL string literals.
                objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='" & Replace(sFactura, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                ' An invoices form in any mode other than CONSULTAS or empty is not opened, and
                ' the handler stops. By this point the invoice already exists and the quote is
                ' already linked to it.
                If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "" Then
                        objMsgBoxVoz.Show("Se ha Encontrado una Factura en Modo " & frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra & vbNewLine & "Debe Validarla antes de continuar")
                        CerrarFrmEspere()
                        Exit Sub
                    End If
                End If

                ' Hides the invoice-creation controls once an invoice has been made from this
                ' quote.
                cmdCrearFacDePresu.Visible = False
                slueSerieElegida.Visible = False
                cmdCrear2FacDePresu.Visible = False
                nbCategorizar.Visible = False

                ' The new invoice number is placed in the shared sItemBuscarKeyDown before
                ' AbrirFacturaVenta opens frmFacturasClientes.
                clsFunciones.sItemBuscarKeyDown = sFactura
                AbrirFacturaVenta(frmFacturasClientes, True)
                CerrarFrmEspere()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Converts the quote into a sales order. Besides this form being in CONSULTAS mode, any open
    ''' frmPedidosClientes must also be in CONSULTAS, because that form is later opened to show the
    ''' new order.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFacturarDoc.ElementClick

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        For i As Integer = 0 To Application.OpenForms.Count - 1 Step 1
            If Application.OpenForms(i).Name = "frmPedidosClientes" Then
                If frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado un Pedido en Modo " & frmPedidosClientes.CtlBarraMtoGestion1.ModoBarra & vbNewLine & "Debe Validarlo antes de continuar")
                    frmPedidosClientes.Focus()
                    Exit Sub
                End If
            End If
        Next

        Dim resp As MsgBoxResult = objMsgBoxVoz.Show("Desea crear un Pedido de este Presupuesto?",, True,,, "")
        If resp <> MsgBoxResult.Yes Then Exit Sub

        ' When only selected lines are to be copied, the user is asked a second time. The same
        ' checkbox value is passed to CrearDocumento.
        If chkSeleccionLineas.Checked = True Then
            resp = objMsgBoxVoz.Show("Ha seleccionado la Opción de Crear Documentos sólo con las Líneas Seleccionadas",, True,, "¿Desea continuar?", "")
            If resp <> MsgBoxResult.Yes Then Exit Sub
        End If

        AbrirFrmEspere()
        Application.DoEvents()

        ' When availability control, rental and order blocking are all on, any ConPreClientes line
        ' of this quote with sDispo='NO' stops the conversion before any order is created. A grid
        ' with no rows skips this check.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And objConfiguracion.struConfiGeneral.BloquearPedDispo Then
            If gridDetallesView.RowCount > 0 Then
                Dim dtPendRef As DataTable = objFunciones.LlenarDataTable("SELECT strReferencia FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND sDispo='NO'")
                If dtPendRef.Rows.Count > 0 Then
                    objMsgBoxVoz.Show("No se Puede Pasar este Presupuesto a Pedido",,, ,
                                "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                    CerrarFrmEspere()
                    Exit Sub
                End If
            End If
        End If

        Dim strNumDocNew As String

        ' objAvisosAlquiler.PresupuestosConfirmados runs with the quote number before the result
        ' is checked. It is therefore called even when CrearDocumento returns an empty number,
        ' which then ends the handler.
        strNumDocNew = CrearDocumento("Presupuesto Venta", txtNumeroDoc.Text, Nothing, "", False, chkSeleccionLineas.Checked)

        objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, True)

        If strNumDocNew = "" Then
            CerrarFrmEspere()
            Exit Sub
        End If

        clsFunciones.sItemBuscarKeyDown = strNumDocNew

        ' The quote's follow-up notes are copied to the new order before the EAN load order and
        ' the rental notices are handled.
        PasarConversacionesDocNew("PreClientes", txtNumeroDoc.Text, strNumDocNew)

        If objConfiguracion.struConfiGeneral.UtilEan Then
            objOrdenCarga.CrearOrdenCargaEAN(strNumDocNew)
        End If
        objAvisosAlquiler.PedidosClientes(strNumDocNew, False)

        ' For rental quotes, two control lines are recorded under the current user: one marking
        ' the quote as passed to an order, and one for the new order.
        If chkAlquiler.EditValue = True Then
            InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Presupuesto Venta", objFunciones.Usuario, "PRESUPUESTO PEDIDO")
            InsertarLineaControlAlquiler(strNumDocNew, "Pedido Venta", objFunciones.Usuario, "NUEVO PEDIDO")
        End If

        ' The quote's status is set to Confirmado in the database and on screen, so both agree
        ' without reloading.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strEstado='Confirmado' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
        cboEstado.Text = "Confirmado"

        ' The linked CRM event moves to the configured "confirmed" stage only when both the event
        ' id and that stage number are nonzero.
        If txtIdEvento.EditValue <> 0 And objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM <> 0 Then
            objFunciones.ExecuteSql("UPDATE CRM_Eventos SET IdEtapa=" & objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM & " WHERE numID=" & txtIdEvento.EditValue)
        End If

        AbrirPedidoVenta(frmPedidosClientes, True)
        CerrarFrmEspere()


        ' Hides the order and invoice creation controls after the order has been created and
        ' opened.
        nbCrearVariosPed.Visible = False
        cmdFacturarDoc.Visible = False
        cmdCrearFacDePresu.Visible = False
        slueSerieElegida.Visible = False
        nbCategorizar.Visible = False
        chkSeleccionLineas.Visible = False
    End Sub

    ''' <summary>
    ''' Copies every Documentos_Seg note of the quote, newest first, into new entries for
    ''' strNumDocNew. Only the comment text carries over: each copy gets the current date, time and
    ''' user, and is typed Pedido Venta. When the quote has no notes, nothing is inserted.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(sTabla As String, strNumDoc As String, strNumDocNew As String)
        Dim sSqlSeg As String = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg" &
            " WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Presupuesto Venta' ORDER BY fecFechaSeg DESC"
        Dim dtSeg = objFunciones.LlenarDataTable(sSqlSeg)
        If dtSeg.Rows.Count > 0 Then
            For Each drSeg As DataRow In dtSeg.Rows
                InsertaConversa(drSeg("strComentariosSeg"), strNumDocNew, "Pedido Venta")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds one INSERT into Documentos_Seg, field by field. numId comes from ContadorPorMaximo on
    ''' numId, the time is formatted HH:mm and the date dd/MM/yyyy from Now, and the user is the
    ''' current one. Text values have their single quotes doubled.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim strCampos As String = "numID"
        Dim strValores As String
        strValores = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")

        strCampos &= ",Hora"
        strValores &= ",'" & Format(Now, "HH:mm") & "'"

        strCampos &= ",fecFechaSeg"
        strValores &= ",'" & Format(Now, "dd/MM/yyyy") & "'"

        strCampos &= ",strComentariosSeg"
        strValores &= ",'" & Replace(ComentariosSeg, "'", "''") & "'"

        strCampos &= ",strNumDocumento"
        strValores &= ",'" & Replace(strNumDocNew, "'", "''") & "'"

        strCampos &= ",strTipoDoc"
        strValores &= ",'" & Replace(sTipo, "'", "''") & "'"

        strCampos &= ",strUsuario"
        strValores &= ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & strCampos & ") VALUES (" & strValores & ")")

    End Sub

    ''' <summary>
    ''' Saves the focused detail line's font style into ConPreClientes. The four checkboxes are
    ''' written through CLng, so a checked box is stored as -1. The size goes through PuntosXComas,
    ''' and the colours are stored as ARGB integers. The handler then sets the footer page from
    ''' chkUtilPREesp, reloads the details and refocuses the row held in nRow.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click

        objFunciones.ExecuteSql("UPDATE ConPreClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) &
                                    ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) &
                                    ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) &
                                    ", numColorFuente=" & ColorFuente.Color.ToArgb & ", numColorFondo=" & ColorFondo.Color.ToArgb &
                                    " WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente"))

        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            NavigationFramePie.SelectedPageIndex = 0
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.DimGray
        End If

        MostrarDetalles()

        gridDetallesView.FocusedRowHandle = nRow
    End Sub

    ''' <summary>
    ''' When the detail grid loses focus, the footer switches to page 1 for special prices or page 0
    ''' otherwise. It is left alone when page 2 is shown while editing. The special-prices button
    ''' turns LimeGreen with white text when special prices are on. Otherwise its colours are
    ''' cleared and then set for the Calmness and Sharpness palettes.
    ''' </summary>
    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles gridDetallesView.LostFocus

        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        End If
        ' cmdDescuentos is hidden on every path except the early exit above.
        cmdDescuentos.Visible = False
    End Sub

    ''' <summary>
    ''' The show and hide buttons swap visibility, so only one of them appears at a time, matching
    ''' whether NavigationAltasRef is shown.
    ''' </summary>
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False

        NavigationAltasRef.Visible = True
    End Sub

    Private Sub cmdOcultarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdOcultarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True

        NavigationAltasRef.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the treasury form as an MDI child, set up with the client tables and captions. Pending
    ''' maturities for this client's name are loaded only after the form is shown.
    ''' </summary>
    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfoPendientes.ElementClick

        Dim frmPend As New frmTesoreria
        frmPend.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes",
                                                           "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frmPend.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE CLIENTES"
        frmPend.MdiParent = frmPrincipal
        frmPend.Show()
        frmPend.AutoCargarVtosPendCliPro(slueNombre.Text)
        frmPend.Focus()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The rental label appears only for rental quotes. It reads "Alquiler 1 Día" for one day, for
    ''' example "Alquiler 3 Días" for three, and just "Alquiler" for zero days.
    ''' </summary>
    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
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
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns False when BloqueoDeRegistro reports the quote as locked. Otherwise it removes the
    ''' lock for this quote and the current user number, then returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        Dim bBloqueo As Boolean

        bBloqueo = objBloqueos.BloqueoDeRegistro("PreClientes", txtNumeroDoc.Text)
        If bBloqueo Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            Return True
        End If
    End Function

    ''' <summary>
    ''' A non-empty invoice number means the quote is already invoiced: the number is shown and the
    ''' invoice-creation controls are hidden. An empty number reverses this, and nbCategorizar
    ''' appears only for the two listed CifEmp values.
    ''' </summary>
    Private Sub txtNumFactuPresu_TextChanged(sender As Object, e As EventArgs) Handles txtNumFactuPresu.TextChanged
        If txtNumFactuPresu.Text <> "" Then
            lblNumFactuPresu.Visible = True
            txtNumFactuPresu.Visible = True

            cmdCrearFacDePresu.Visible = False
            slueSerieElegida.Visible = False
            cmdCrear2FacDePresu.Visible = False
            nbCategorizar.Visible = False
        Else
            lblNumFactuPresu.Visible = False
            txtNumFactuPresu.Visible = False

            cmdCrearFacDePresu.Visible = True
            slueSerieElegida.Visible = True

            Select Case objConfiguracion.struConfiGeneral.CifEmp
                Case "B03507647", "B54590831"
                    nbCategorizar.Visible = True
            End Select

            cmdCrear2FacDePresu.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The gasto discount columns appear only when the box is checked and the user may see prices.
    ''' Unchecking always hides them, and a grid with no rows is left alone.
    ''' </summary>
    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        If gridDetallesView.RowCount = 0 Then Exit Sub
        If chkGastosGenerales.Checked Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                chkGastosGenerales.Visible = True
            End If
        Else
            gridDetallesView.Columns("numPorDtoGasto1").Visible = False
            gridDetallesView.Columns("numPorDtoGasto2").Visible = False
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        EditarColumnas(True)
    End Sub

    ''' <summary>
    ''' Reruns the availability analysis when the start date changes. It needs valid start and end
    ''' dates, a reference, and a ModoBarra that is set and is not CONSULTAS.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If IsNothing(CtlBarraMtoGestion1.ModoBarra) = False Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as dtInicio_TextChanged, so a change to either date triggers the same availability
    ''' check.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If IsNothing(CtlBarraMtoGestion1.ModoBarra) = False Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

End Class
