' Handles the version, status, discount, signature, duplicate and categorize actions of the
' customer quotation form, plus the colouring of its mode and status labels. Most handlers follow
' one pattern. They check the current mode or a stored value, ask for confirmation through
' objMsgBoxVoz, and open a modal helper form. Then they either write the result to ConPreClientes
' or PreClientes with a concatenated SQL statement, or put the form into a new mode. Several
' handlers store the document number in Funciones.clsFunciones.sItemBuscarKeyDown and then call
' CargarDocumento, so the record on screen is loaded again after the change.
Imports DevExpress.Tutorials
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraScheduler
Imports Google.Apis.Calendar.v3.Data

Partial Public Class frmPresupuestosClientes
    Inherits XtraForm

    ''' <summary>
    ''' Runs CrearDisponibilidad again for every real line in the detail grid using the form's
    ''' current dates. It shows detail page 6 while it works and returns to page 0 at the end.
    ''' lstProcesos is cleared first and then passed to every call.
    ''' </summary>
    Private Sub ReconstruirDisponibilidadRejilla()

        Dim vista As BandedGridView = gridDetallesView
        Dim sNumDoc As String

        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        ' Lets the page switch and the cleared list repaint before the loop runs without yielding.
        Application.DoEvents()

        ' A quotation with no number yet, still in entry mode, uses the user number as its
        ' document key for availability.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = CStr(objFunciones.UsuarioNum)
        End If

        ' Lines whose strReferencia is "." are skipped, so they never create availability records.
        For fila As Integer = 0 To vista.RowCount - 1

            If objFunciones.QuitarNulo(vista.GetRowCellValue(fila, "strReferencia")) <> "." Then

                Dim nIdLinea As Long = CLng(objFunciones.QuitarNuloN(vista.GetRowCellValue(fila, "nIdConPreCliente")))
                Dim sReferencia As String = objFunciones.QuitarNulo(vista.GetRowCellValue(fila, "strReferencia"))
                Dim sDescripcion As String = objFunciones.QuitarNulo(vista.GetRowCellValue(fila, "strDescripcion"))
                Dim dFechaInicio As Date = CDate(dtFechaInicio.EditValue)
                Dim dFechaDevol As Date = CDate(dtFechaDevol.EditValue)
                Dim nAlmacen As Integer = CInt(objFunciones.QuitarNuloN(vista.GetRowCellValue(fila, "numCdAlmacen")))
                ' Null cells become 0 through QuitarNuloN, so an empty quantity or served cell
                ' counts as zero.
                Dim nCantidad As Single = CSng(objFunciones.QuitarNuloN(vista.GetRowCellValue(fila, "numCantidad")))
                Dim nServidas As Single = CSng(objFunciones.QuitarNuloN(vista.GetRowCellValue(fila, "numServidas")))

                ' Availability is written only when the general configuration enables availability
                ' control and the quotation is marked as a rental. The quantity reserved is what
                ' is still pending: 10 quoted with 4 served reserves 6.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sReferencia <> "." And chkAlquiler.Checked Then
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumDoc, sReferencia, nIdLinea, nAlmacen, dFechaInicio, dFechaDevol, nCantidad - nServidas, "MODIFICAR", lstProcesos)
                End If

            End If

        Next

        NavigationFrameDetalle.SelectedPageIndex = 0

    End Sub

    ''' <summary>
    ''' Opens the discount formula editor for the focused line, unless the article is flagged in
    ''' Articulos as not accepting discounts.
    ''' </summary>
    Private Sub cmdDescuentos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDescuentos.Click

        Dim bSinDto As Boolean
        Dim numFila As Integer
        Dim nIdLineaDoc As Integer
        ' Looks up bolSinDto for the focused row's reference in the Articulos table.
        bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", gridDetallesView.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.TextoCad, Funciones.NumTipoDato.DatoNumericoEntero, "")

        If bSinDto = True Then

            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")

        Else

            ' The focused row handle is saved here and put back at the end, so focus stays on the
            ' edited line after the grid cells change.
            numFila = gridDetallesView.FocusedRowHandle
            nIdLineaDoc = CInt(gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente"))

            Dim frm As New Auxiliares.frmFormulaDto

            frm.ShowDialog()

            ' Single quotes in the formula are doubled so the text stays inside the SQL string
            ' literal. The row is matched by its nIdConPreCliente line id.
            objFunciones.ExecuteSql("UPDATE ConPreClientes SET strFormulaDto='" & Replace(frm.txtFormula.Text, "'", "''") & "' WHERE nIdConPreCliente=" & nIdLineaDoc)
            ' The grid gets the computed discount and the formula text, so it matches the row just
            ' written.
            gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "numDto", frm.txtDtoReal.EditValue)
            gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "strFormulaDto", frm.txtFormula.Text)
            frm.Dispose()

            gridDetallesView.FocusedRowHandle = numFila

        End If

    End Sub

    ''' <summary>
    ''' Passes the document number and type to MainWindow through its shared fields, then opens it
    ''' modally.
    ''' </summary>
    Private Sub nbFirma_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFirma.ElementClick

        MainWindow.sNumDocumento = txtNumeroDoc.Text
        MainWindow.sTipoDocumento = "Presupuesto Venta"
        MainWindow.ShowDialog()

        ' When the user profile enables digital signatures, the stored picFirma image is read back
        ' into the picture box. GuardarImagen then writes the image back to the same PreClientes
        ' row.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then

            picVerFirma.Image = objFunciones.Vinculo("PreClientes", "picFirma", "strNumPresupuesto", txtNumeroDoc.Text,
                                                     Funciones.NumTipoDato.TextoCad, Funciones.NumTipoDato.ImagenByte, "")

            objFunciones.GuardarImagen("PreClientes", "strNumPresupuesto", "picFirma", 1, picVerFirma.Image, txtNumeroDoc.Text, picVerFirma.ToolTipTitle)

        End If

    End Sub

    ''' <summary>
    ''' Colours the disabled mode caption by mode name. A caption not listed here, such as
    ''' "CATEGORIZAR", keeps whatever colours it had.
    ''' </summary>
    Private Sub ControlInfoModo()

        Select Case nbModoBarra.Caption

            Case Is = "CONSULTAS"

                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White

            Case Is = "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR"

                nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                nbModoBarra.AppearanceDisabled.ForeColor = Color.Black

            Case Is = "ALTAS"

                nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White

            Case Is = "ELIMINAR"

                nbModoBarra.AppearanceDisabled.BackColor = Color.Black
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        End Select


    End Sub


    ''' <summary>
    ''' Moves the quotation to another version chosen in frmControlVersionesPre. This is refused if
    ''' any line already has served quantities.
    ''' </summary>
    Private Sub nbVersiones_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVersiones.ElementClick

        Dim frm As frmControlVersionesPre

        For fila As Integer = 0 To gridDetallesView.RowCount

            If CDbl(gridDetallesView.GetRowCellValue(fila, "numServidas")) > 0 Then

                objMsgBoxVoz.Show("No se puede Cambiar de Versión un Presupuesto con Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub

            End If

        Next

        ' Any answer other than Yes cancels.
        If objMsgBoxVoz.Show("¿Desea Cambiar de Versión?", False, True, False, "", "") <> MsgBoxResult.Yes Then Exit Sub

        frm = New frmControlVersionesPre

        frm.sNumPresupuesto = txtNumeroDoc.Text
        frm.lblCliente.Text = slueNombre.Text
        frm.lblInfoPresu.Text = "Presupuesto Nº: " & txtNumeroDoc.Text

        frm.ShowDialog()

        ' A version of 0 from the dialog means nothing was chosen, so nothing is saved and nothing
        ' is reloaded. Otherwise numVersion is updated and the document is reloaded by its number.
        If frm.nVersion <> 0 Then
            txtVersion.Text = CStr(frm.nVersion)
            objFunciones.ExecuteSql("UPDATE PreClientes SET numVersion=" & frm.nVersion & " WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
            Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
            CargarDocumento()

        End If

    End Sub


    ''' <summary>
    ''' Puts the current quotation into DUPLICAR mode. Its lines and data stay on screen, ready to
    ''' be saved later as a new quotation.
    ''' </summary>
    Private Sub nbDuplicarDoc_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarDoc.ElementClick

        Dim Resp As Microsoft.VisualBasic.MsgBoxResult

        ' Users tied to a specific customer cannot duplicate. The click is ignored without any
        ' message.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            Exit Sub
        End If

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Presupuesto en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar", False, False, False, "", "")
            Exit Sub
        End If

        ' Only an explicit No cancels at this point.
        Resp = objMsgBoxVoz.Show("¿Desea Duplicar este Presupuesto?", False, True, False, "", "")

        If Resp = vbNo Then Exit Sub

        Resp = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Presupuesto?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Cliente, Forma de Pago, etc...")


        BloquearControlesCONSULTA(True)

        ' Yes keeps the quotation's own year, taken as characters 2 to 5 of the document number.
        ' Any other answer uses the current year.
        If Resp = vbYes Then

            ' For a number made of one letter, four digits and then the rest, those four digits
            ' become the year.
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)

        Else

            txtAño.EditValue = Format(Now, "yyyy")

        End If

        bMoverLineasActivado = True

        Resp = objMsgBoxVoz.Show("¿Desea Mantener la Persona que solicitó el Presupuesto?", False, True, False, "", "")

        If Resp = vbNo Then txtSolicitadoPor.Text = ""

        ' Renumbers the lines with bMoverLineasActivado already set, just as the categorize flow
        ' does.
        RenumerarLineas(False)

        ' Records a text reference to the source quotation, in the form number, then name and date
        ' in brackets. It is built before the number is reset below.
        sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        CtlBarraMtoGestion1.ControlModo("DUPLICAR")

        nbModoBarra.Caption = "DUPLICAR"

        ' Record navigation and the invoicing, order and categorize actions are hidden while
        ' duplicating.
        Me.cmdRegAnterior.Visible = False
        Me.cmdRegSiguiente.Visible = False

        Me.nbCrearVariosPed.Visible = False
        Me.cmdFacturarDoc.Visible = False
        Me.cmdCrearFacDePresu.Visible = False
        Me.slueSerieElegida.Visible = False
        Me.nbCategorizar.Visible = False

        Me.chkSeleccionLineas.Visible = False

        ' The copy starts as version 1, Confirmed, with the contract Pending and number 0. The
        ' number field and the grid are locked until the copy is validated.
        txtHora.Text = ""
        txtVersion.EditValue = 1
        cboEstado.Text = "Confirmado"
        cboEstadoContrato.Text = "Pendiente"

        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        gridDetalles.Enabled = False

        txtNumero.Focus()

    End Sub

    ''' <summary>
    ''' Colours the status label to match the status text. Any text not listed makes the label
    ''' transparent.
    ''' </summary>
    Private Sub cboEstado_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboEstado.TextChanged

        Select Case cboEstado.Text
            Case "Pendiente"
                lblEstado.BackColor = Color.Red

            Case "Confirmado"
                lblEstado.BackColor = Color.Gold

            Case "Finalizado"
                lblEstado.BackColor = Color.LimeGreen

            Case "Rechazado"
                lblEstado.BackColor = Color.Black

            Case "En Proceso"
                lblEstado.BackColor = Color.Orange

            Case Else
                lblEstado.BackColor = Color.Transparent
        End Select

    End Sub

    ''' <summary>
    ''' Shows or hides the line-selection checkbox column in the grid.
    ''' </summary>
    Private Sub chkSeleccionLineas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeleccionLineas.CheckedChanged

        If chkSeleccionLineas.Checked = True Then
            gridDetallesView.Columns("bolSeleccionLinea").Visible = True
        Else
            gridDetallesView.Columns("bolSeleccionLinea").Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the cost and profit summary for a quotation that has already been saved. An empty
    ''' document number means the form is in entry mode, so the summary is refused.
    ''' </summary>
    Private Sub cmdVerResumen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerResumen.Click

        If txtNumeroDoc.Text = "" Then

            objMsgBoxVoz.Show("No se Pueden consultar los Costes y Beneficios de un Presupuesto en MODO ALTAS", False, False, False, "Valide el Presupuesto y vuelva a Pulsar el Botón", "")
            Exit Sub

        End If

        AbrirFrmEspere()

        frmResumenGastos.lblNombreEvento.Text = memObservaciones.Text
        frmResumenGastos.MdiParent = frmPrincipal
        ' The summary is shown as an MDI child of frmPrincipal before its dates are set and
        ' CargarPresupuesto is called. The wait form is closed only after loading finishes.
        frmResumenGastos.Show()

        frmResumenGastos.dtFecha.EditValue = dtFechaInicio.EditValue
        frmResumenGastos.dtFechaFin.EditValue = dtFechaDevol.EditValue

        frmResumenGastos.CargarPresupuesto(txtNumeroDoc.Text)

        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Opens the two-invoice dialog for this quotation. Its total is the normal taxable base, or
    ''' the special one when chkUtilPREesp is ticked. Both invoice dates start at the quotation
    ''' date.
    ''' </summary>
    Private Sub cmdCrear2FacDePresu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCrear2FacDePresu.Click

        Dim frmFac As New frm2FactuPresu

        frmFac.lblCliente.Text = Me.slueNombre.Text

        If Not chkUtilPREesp.Checked Then

            frmFac.txtImporteTotal.EditValue = txtBaseImponible.EditValue

        Else

            frmFac.txtImporteTotal.EditValue = txtBIesp.EditValue

        End If

        frmFac.dtFecha1.EditValue = dtFecha.EditValue
        frmFac.dtFecha2.EditValue = dtFecha.EditValue

        frmFac.txtNumPresu.Text = txtNumeroDoc.Text
        frmFac.memObservaciones.Text = memObservaciones.Text
        frmFac.nNumCdCli = CLng(txtCodigo.EditValue)
        frmFac.nIdEvento = CInt(txtIdEvento.EditValue)

        ' After the modal dialog closes, the quotation is always reloaded, so any invoice numbers
        ' it wrote show up here.
        frmFac.ShowDialog()
        Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        CargarDocumento()

    End Sub

    ''' <summary>
    ''' Double-clicking the linked invoice number opens that invoice in the customer invoice form.
    ''' </summary>
    Private Sub txtNumFactuPresu_DoubleClick(sender As Object, e As EventArgs) Handles txtNumFactuPresu.DoubleClick

        Funciones.clsFunciones.sItemBuscarKeyDown = txtNumFactuPresu.Text
        AbrirFacturaVenta(frmFacturasClientes, True)

    End Sub

    ''' <summary>
    ''' Starts a categorized copy of the quotation under series "C". A quotation that has already
    ''' been categorized, or that is itself a categorized copy, is not categorized again.
    ''' </summary>
    Private Sub nbCategorizar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCategorizar.ElementClick

        Dim Resp As Microsoft.VisualBasic.MsgBoxResult

        If txtNumeroDoc.Text = "" Or CInt(txtCodigo.EditValue) = 0 Then

            objMsgBoxVoz.Show("Seleccione un Presupuesto", False, False, False, "", "")
            Exit Sub

        End If

        Dim numPresuCat As String
        ' Looks up another quotation whose strNumPresuCat points to this number. If one is found,
        ' this quotation has already been categorized there.
        numPresuCat = CStr(objFunciones.Vinculo("PreClientes", "strNumPresupuesto", "strNumPresuCat", txtNumeroDoc.Text, Funciones.NumTipoDato.TextoCad, Funciones.NumTipoDato.TextoCad, ""))

        If numPresuCat <> "" Then

            objMsgBoxVoz.Show("Este Presupuesto ya ha sido Categorizado en el Presupuesto Nº " & numPresuCat, False, False, False, "", "")
            Me.NavigationAltasRef.SelectedPageIndex = 0
            Me.tnpAñadir.Visible = False
            Exit Sub

        End If

        ' Loads this quotation's own category link, category and base. A non-empty link means this
        ' quotation is itself a categorized copy, so the category panel opens instead.
        txtNumPresuCat.Text = CStr(objFunciones.Vinculo("PreClientes", "strNumPresuCat", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.TextoCad, Funciones.NumTipoDato.TextoCad, ""))
        cboCategoria.Text = CStr(objFunciones.Vinculo("PreClientes", "strCategoria", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.TextoCad, Funciones.NumTipoDato.TextoCad, ""))
        txtBiCat.EditValue = objFunciones.Vinculo("PreClientes", "numBiCat", "strNumPresupuesto", txtNumeroDoc.Text, Funciones.NumTipoDato.TextoCad, Funciones.NumTipoDato.DatoNumerico, "")

        If txtNumPresuCat.Text <> "" Then

            objMsgBoxVoz.Show("Este Presupuesto está Categorizado", False, False, False, "", "")

            Me.cmdOcultarPanelAltas.Visible = True
            Me.cmdMostrarPanelAltas.Visible = False

            Me.NavigationAltasRef.Visible = True
            Me.NavigationAltasRef.SelectedPageIndex = 2
            Me.tnpAñadir.Visible = False

            Exit Sub

        End If

        Resp = objMsgBoxVoz.Show("¿Desea Categorizar este Presupuesto?", False, True, False, "", "")

        If Resp = vbNo Then Exit Sub

        ' From here the flow matches duplication. The main differences are series "C", general
        ' expenses ticked and the mode name "CATEGORIZAR".
        bMoverLineasActivado = True

        slueSerie.Text = "C"
        Me.chkGastosGenerales.Checked = True

        RenumerarLineas(False)

        sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(Me.dtFecha.EditValue) & ")"

        CtlBarraMtoGestion1.ControlModo("CATEGORIZAR")

        nbModoBarra.Caption = "CATEGORIZAR"
        Me.cmdRegAnterior.Visible = False
        Me.cmdRegSiguiente.Visible = False

        Me.nbCrearVariosPed.Visible = False
        Me.cmdFacturarDoc.Visible = False
        Me.cmdCrearFacDePresu.Visible = False
        Me.slueSerieElegida.Visible = False
        Me.nbCategorizar.Visible = False

        Me.chkSeleccionLineas.Visible = False

        txtHora.Text = ""
        txtVersion.EditValue = 1
        cboEstado.Text = "Confirmado"
        cboEstadoContrato.Text = "Pendiente"

        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        gridDetalles.Enabled = False

        ' The category list is cleared and rebuilt for the customer below. The category base
        ' starts at the quotation's taxable base.
        cboCategoria.Properties.Items.Clear()
        cboCategoria.Text = ""
        txtBiCat.EditValue = txtBaseImponible.EditValue

        ' The new copy's strNumPresuCat is set to the source quotation's number. That is the link
        ' the check at the start of this method looks for.
        txtNumPresuCat.Text = txtNumeroDoc.Text

        Me.cmdOcultarPanelAltas.Visible = True
        Me.cmdMostrarPanelAltas.Visible = False

        Me.NavigationAltasRef.Visible = True
        Me.NavigationAltasRef.SelectedPageIndex = 2
        Me.tnpAñadir.Visible = False

        Dim Sql As String
        Dim Dt As DataTable
        ' Category choices come from CategoriasAyto_Detall rows for this customer code. The popup
        ' is opened even when no categories were found.
        Sql = "SELECT numId, numCdCliente, strCategoria FROM CategoriasAyto_Detall WHERE numCdCliente=" & CLng(txtCodigo.EditValue)
        Dt = objFunciones.LlenarDataTable(Sql)
        If Dt.Rows.Count > 0 Then

            For Each row As DataRow In Dt.Rows

                Me.cboCategoria.Properties.Items.Add(row("strCategoria"))

            Next

        End If

        Me.cboCategoria.ShowPopup()

    End Sub

End Class
