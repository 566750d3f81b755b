' Records a CategoriasAyto_Hucha row for a new invoice, adds technician, vehicle and pack lines to
' the quote, and handles the contract, route-sheet and page-switching buttons. The technician and
' vehicle handlers follow the same path: a picker dialog, then the VAT and surcharge rates from
' the VAT regime, then an INSERT into ConPreClientes keyed by a counter, then RecalcularPrecios,
' MostrarDetalles and MostrarTotales so the grid and totals show the new row. Packs are inserted
' by their own dialog, and this code only recalculates and reloads afterwards. A quote with no
' number yet keys its lines by the user number, and every query uses that same key. Each handler
' captures the focused row before the grid reloads and focuses it again at the end.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the column list and value list side by side, so each field name must stay paired with
    ''' its value in the same order. Numbers pass through CSng and PuntosXComas before being
    ''' written, and text passes through CaracterNoValido. The origin quote comes from
    ''' txtNumPresuCat and txtBiCat, and the destination is this quote.
    ''' </summary>
    Private Sub ImplementarHucha(sNumFactura As String, sNotas As String)
        Dim sCmd As String, sVa1 As String, sCampos As String, nNumHucha As Long

        ' Only the two listed tax IDs go on to the insert. Any other returns without writing
        ' anything.
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            Case "B00000001", "B00000002"
            Case Else
                Exit Sub
        End Select

        sCampos = "numId"
        ' The row ID comes from Contador with "A". It is taken before the insert, so a failed
        ' insert may still use up a number.
        nNumHucha = objFunciones.Contador("CategoriasAyto_Hucha", "A")
        sVa1 = nNumHucha

        sCampos = sCampos + ",numCdCliente"
        sVa1 = sVa1 + "," + objFunciones.PuntosXComas(CSng(txtCodigo.EditValue), False)

        sCampos = sCampos + ",numCdDomi"
        sVa1 = sVa1 + "," + objFunciones.PuntosXComas(CSng(slueDomiEnvio.EditValue), False)

        sCampos = sCampos + ",strCategoria"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(cboCategoria.Text) + "'"

        sCampos = sCampos + ",strNumFactura"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(sNumFactura) + "'"

        sCampos = sCampos + ",fecFechaFactura"
        ' The invoice date is stored as dd/MM/yyyy text, taken from this form's date and not from
        ' the invoice.
        sVa1 = sVa1 + ",'" + Format(dtFecha.EditValue, "dd/MM/yyyy") + "'"

        sCampos = sCampos + ",strNotas"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(sNotas) + "'"

        sCampos = sCampos + ",strUsuario"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(objFunciones.Usuario) + "'"

        sCampos = sCampos + ",strEvento"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(memObservaciones.Text) + "'"

        sCampos = sCampos + ",strNumPreOrigen"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(txtNumPresuCat.Text) + "'"

        sCampos = sCampos + ",numBiOrigen"
        sVa1 = sVa1 + "," + objFunciones.PuntosXComas(CSng(txtBiCat.EditValue), False)

        sCampos = sCampos + ",strNumPreDestino"
        sVa1 = sVa1 + ",'" + objFunciones.CaracterNoValido(txtNumeroDoc.Text) + "'"

        sCampos = sCampos + ",numBiDestino"
        sVa1 = sVa1 + "," + objFunciones.PuntosXComas(CSng(txtBaseImponible.EditValue), False)

        sCampos = sCampos + ",numHaber"
        ' The difference is taken before CSng. Example: a destination base of 1000 and an origin
        ' base of 800 give numHaber 200. It is negative when the origin base is larger.
        sVa1 = sVa1 + "," + objFunciones.PuntosXComas(CSng(txtBaseImponible.EditValue - txtBiCat.EditValue), False)


        sCmd = "INSERT INTO CategoriasAyto_Hucha (" + sCampos + ") VALUES (" + sVa1 + ")"
        objFunciones.ExecuteSql(sCmd)
    End Sub

    Private Sub nbTecnicos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTecnicos.ElementClick
        Dim frmATemp As New Auxiliares.frmAuxiliar
        Dim sVer As String, nIva As Single, nRe As Single, nId As Long, sTexto As String
        Dim nTipoIva As Integer

        frmATemp.sTabla = "Tecnicos"
        frmATemp.PanelBarra.Visible = False
        frmATemp.lblLateral.Visible = True
        frmATemp.bTecnicosDeDocumentos = True
        frmATemp.BandedGridView1.OptionsBehavior.Editable = False
        frmATemp.PanelBuscar.Visible = False
        frmATemp.Width = 500 : frmATemp.Height = 600
        frmATemp.ShowDialog()
        ' An empty technician description ends the handler with nothing inserted. The dialog is
        ' disposed on this path as well.
        If frmATemp.sDescriTecnico = "" Then frmATemp.Dispose() : Exit Sub

        ' sVer is the key for the INSERT, for the SELECT passed to RecalcularPrecios and for the
        ' line lookup, so all of them must use it.
        If txtNumeroDoc.Text <> "" Then sVer = txtNumeroDoc.Text Else sVer = objFunciones.UsuarioNum
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' Rental days count both ends. Example: start on the 1st and return on the 3rd gives
            ' DateDiff 2 + 1 = 3. Days change only when both dates are valid and the quote is a
            ' rental.
            If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If

        ' With chkMonoIva unchecked, the VAT type comes from the article whose reference is ".";
        ' with it checked, the type comes from the customer. Only "Recargo" also reads the
        ' surcharge rate. "Exento", or any other regime text, leaves both rates at zero.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.uno, Funciones.NumTipoDato.Cero, "")
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
                End If

                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.uno, Funciones.NumTipoDato.Cero, "")
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.uno, Funciones.NumTipoDato.Cero, "")
                End If

                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
                nRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
            Case "Exento"
                nIva = 0 : nRe = 0
        End Select

        ' The line ID comes from the shared ContadorLineasDocs counter and not from a maximum over
        ' ConPreClientes.
        nId = objFunciones.Contador("ContadorLineasDocs", "A")
        Dim sCampos As String = "nIdConPreCliente", sValores As String = nId
        sCampos = sCampos + ",strNumPresupuesto" : sValores = sValores + ",'" + objFunciones.CaracterNoValido(sVer) + "'"
        sCampos = sCampos + ",nNumLineaDocumento" : sValores = sValores & "," & nNumLineaDocumento
        ' This is captured before the insert and reload, and it is restored as the last step.
        Dim nRow As Long = gridDetallesView.FocusedRowHandle
        ' The reference is the literal ".", the same key used above to look up the VAT type in
        ' Articulos.
        sCampos = sCampos + ",strReferencia" : sValores = sValores + ",'.'"
        sCampos = sCampos + ",strDescripcion" : sValores = sValores + ",'" + objFunciones.CaracterNoValido(frmATemp.sDescriTecnico) + "'"
        sCampos = sCampos + ",numCdAlmacen" : sValores = sValores & "," & slueAlmacen.EditValue
        sCampos = sCampos + ",numCantidad" : sValores = sValores + ",1"
        ' The price is read from the dialog before it is disposed on the next line. Moving the
        ' Dispose above this line would read a disposed form.
        sCampos = sCampos + ",numPrecio" : sValores = sValores + "," + objFunciones.PuntosXComas(frmATemp.nPrecioTecnico, False)
        frmATemp.Dispose()
        sCampos = sCampos + ",numTipoIVA" : sValores = sValores + "," + objFunciones.PuntosXComas(nIva, False)
        sCampos = sCampos + ",numTipoRE" : sValores = sValores + "," + objFunciones.PuntosXComas(nRe, False)
        sCampos = sCampos + ",strLote" : sValores = sValores + ",''"

        If chkAlquiler.Checked Then
            ' For rentals, the days value is written to both numDiasAlq and numCoeficiente. Each
            ' date is added only when valid, as the first ten characters of its value.
            sCampos = sCampos + ",numDiasAlq" : sValores = sValores & "," & txtDiasAlq.EditValue
            sCampos = sCampos + ",numCoeficiente" : sValores = sValores & "," & txtDiasAlq.EditValue
            If IsDate(dtFechaInicio.EditValue) Then sCampos = sCampos + ",fecFechaInicio" : sValores = sValores + ",'" + Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) + "'"
            If IsDate(dtFechaDevol.EditValue) Then sCampos = sCampos + ",fecFechaFin" : sValores = sValores + ",'" + Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) + "'"
        End If

        sTexto = "INSERT INTO ConPreClientes (" + sCampos + ") VALUES (" + sValores + ")"
        objFunciones.ExecuteSql(sTexto)

        ' modifiedCells is emptied before the prices are recalculated and the grid reloaded.
        modifiedCells.Clear()
        sTexto = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" + objFunciones.CaracterNoValido(sVer) + "'"
        ' Recalculates every line of this quote, not just the new one, passing the rental flag,
        ' the price field and the general-expenses flag.
        RecalcularPrecios(sTexto, "strNumPresupuesto", "nIdConPreCliente", sVer, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        MostrarTotales()

        ' Renumbering happens here only when bMoverLineasActivado is set. bCrearVersion is then
        ' set, marking that the quote has changed.
        If bMoverLineasActivado Then RenumerarLineas(True)
        bCrearVersion = True
        gridDetallesView.FocusedRowHandle = nRow
    End Sub

    ''' <summary>
    ''' Works like the technician handler, except that the price is always 0, RenumerarLineas always
    ''' runs, and sNombre is cleared before the dialog is disposed.
    ''' </summary>
    Private Sub nbAddTransporte_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAddTransporte.ElementClick
        Dim frmAñadirVehiculos As New frmAñadirVehiculos
        Dim sVer As String, nIva As Single, nRe As Single, nId As Long, sTexto As String, sCampos As String, sValores As String
        Dim nTipoIva As Integer, nNumFila As Long

        frmAñadirVehiculos.ShowDialog()
        If frmAñadirVehiculos.sNombre <> "" Then
            If txtNumeroDoc.Text <> "" Then sVer = txtNumeroDoc.Text Else sVer = objFunciones.UsuarioNum

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If

            Select Case cboRegiIva.Text
                Case "General"
                    If chkMonoIva.Checked = False Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.uno, Funciones.NumTipoDato.Cero, "")
                    Else
                        nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
                    End If

                    nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
                Case "Recargo"
                    If chkMonoIva.Checked = False Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.uno, Funciones.NumTipoDato.Cero, "")
                    Else
                        nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.uno, Funciones.NumTipoDato.Cero, "")
                    End If

                    nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
                    nRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Cero, Funciones.NumTipoDato.Cero, "")
                Case "Exento"
                    nIva = 0 : nRe = 0
            End Select

            nId = objFunciones.Contador("ContadorLineasDocs", "A")
            sCampos = "nIdConPreCliente"
            sValores = nId
            sCampos = sCampos + ",strNumPresupuesto"
            sValores = sValores + ",'" + objFunciones.CaracterNoValido(sVer) + "'"

            sCampos = sCampos + ",nNumLineaDocumento" : sValores = sValores & "," & nNumLineaDocumento

            nNumFila = gridDetallesView.FocusedRowHandle
            sCampos = sCampos + ",strReferencia" : sValores = sValores + ",'.'"
            sCampos = sCampos + ",strDescripcion" : sValores = sValores + ",'" + objFunciones.CaracterNoValido(frmAñadirVehiculos.sNombre) + "'"
            sCampos = sCampos + ",numCdAlmacen" : sValores = sValores & "," & slueAlmacen.EditValue
            sCampos = sCampos + ",numCantidad" : sValores = sValores + ",1"
            ' A vehicle line is inserted with price 0. Any amount comes later from editing or from
            ' RecalcularPrecios.
            sCampos = sCampos + ",numPrecio" : sValores = sValores + ",0"
            sCampos = sCampos + ",numTipoIVA" : sValores = sValores + "," + objFunciones.PuntosXComas(nIva, False)
            sCampos = sCampos + ",numTipoRE" : sValores = sValores + "," + objFunciones.PuntosXComas(nRe, False)
            sCampos = sCampos + ",strLote" : sValores = sValores + ",''"

            If chkAlquiler.Checked Then
                sCampos = sCampos + ",numDiasAlq" : sValores = sValores & "," & txtDiasAlq.EditValue
                sCampos = sCampos + ",numCoeficiente" : sValores = sValores & "," & txtDiasAlq.EditValue
                If IsDate(dtFechaInicio.EditValue) Then sCampos = sCampos + ",fecFechaInicio" : sValores = sValores + ",'" + Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) + "'"
                If IsDate(dtFechaDevol.EditValue) Then sCampos = sCampos + ",fecFechaFin" : sValores = sValores + ",'" + Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) + "'"
            End If

            sTexto = "INSERT INTO ConPreClientes (" + sCampos + ") VALUES (" + sValores + ")"
            objFunciones.ExecuteSql(sTexto)

            modifiedCells.Clear()
            sTexto = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" + objFunciones.CaracterNoValido(sVer) + "'"
            RecalcularPrecios(sTexto, "strNumPresupuesto", "nIdConPreCliente", sVer, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
            MostrarDetalles()
            MostrarTotales()

            RenumerarLineas(True)
            bCrearVersion = True
            gridDetallesView.FocusedRowHandle = nNumFila

            frmAñadirVehiculos.sNombre = ""
        End If
        frmAñadirVehiculos.Dispose()
    End Sub

    Private Sub cmdAddPack_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim frmAñadirPacks As New frmAñadirPacks
        Dim sCmd As String, sVer As String

        ' The pack dialog inserts the lines itself, using the table, key field, line ID field,
        ' document number and rental data passed here.
        If txtNumeroDoc.Text <> "" Then sVer = txtNumeroDoc.Text Else sVer = objFunciones.UsuarioNum

        frmAñadirPacks.sTablaCon = "ConPreClientes"
        frmAñadirPacks.sNombreCampoDoc = "strNumPresupuesto"
        frmAñadirPacks.sIdLineaCon = "nIdConPreCliente"
        frmAñadirPacks.sNumero = sVer
        frmAñadirPacks.sRegimen = cboRegiIva.Text
        frmAñadirPacks.nAlma = slueAlmacen.EditValue
        frmAñadirPacks.bAlquiler = chkAlquiler.Checked
        ' Without both dates valid, days and coefficient fall back to 1. Example: start on the 5th
        ' and return on the 9th gives 4 + 1 = 5. slueCoeficientes is set on this form as well.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            frmAñadirPacks.numDiasAlq = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        Else
            frmAñadirPacks.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If
        frmAñadirPacks.numCoeficiente = slueCoeficientes.EditValue
        frmAñadirPacks.fecFechaInicio = dtFechaInicio.EditValue
        frmAñadirPacks.fecFechaFin = dtFechaDevol.EditValue
        frmAñadirPacks.ShowDialog()
        frmAñadirPacks.Dispose()


        ' Recalculation and reload run after every dialog close, whether or not a pack was added.
        ' MostrarTotales is not called here.
        If txtNumeroDoc.Text <> "" Then sVer = txtNumeroDoc.Text Else sVer = objFunciones.UsuarioNum
        sCmd = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" + objFunciones.CaracterNoValido(sVer) + "'"
        RecalcularPrecios(sCmd, "strNumPresupuesto", "nIdConPreCliente", sVer, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
    End Sub

    Private Sub nbClasi_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbClasi.ElementClick
        NavigationFrameDatos.SelectedPageIndex = 1
    End Sub

    Private Sub nbVolverDatos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVolverDatos.ElementClick
        NavigationFrameDatos.SelectedPageIndex = 0
    End Sub

    Private Sub cmdBuscarContrato_Click(sender As Object, e As EventArgs) Handles cmdBuscarContrato.Click
        ' The warning appears only when at least one of the four clause fields has text. With all
        ' four empty, the contract picker opens straight away.
        If memAdicionales.Text <> "" Or memEspeciales.Text <> "" Or memExtraordiarias.Text <> "" Or memGenerales.Text <> "" Then
            Dim res As MsgBoxResult = objMsgBoxVoz.Show("Si Contínua se Perderán los Datos que haya podido Personalizar en este contrato" + vbNewLine + vbNewLine + "¿Desea continuar?", False, True, False, "", "")
            If res <> MsgBoxResult.Yes Then Exit Sub
        End If

        Dim frmCP As New frmContratosPresupuestos
        ' After the dialog closes, all four fields are replaced by the dialog's texts, however the
        ' dialog was closed.
        frmCP.ShowDialog()
        memExtraordiarias.Text = frmCP.memExtraordiarias.Text
        memEspeciales.Text = frmCP.memEspeciales.Text
        memAdicionales.Text = frmCP.memAdicionales.Text
        memGenerales.Text = frmCP.memGenerales.Text
        frmCP.Dispose()
    End Sub

    Private Sub cboEstadoContrato_TextChanged(sender As Object, e As EventArgs) Handles cboEstadoContrato.TextChanged
        ' Assigning the Text raises this handler again, and the second pass sees "Pendiente" and
        ' colours it. Any status not listed gets a transparent label.
        If cboEstadoContrato.Text = "" Then cboEstadoContrato.Text = "Pendiente"

        Select Case cboEstadoContrato.Text
            Case "Pendiente"
                lblEstadoContrato.Appearance.BackColor = Color.Red
            Case "Firmado / Recibido"
                lblEstadoContrato.Appearance.BackColor = Color.Gold
            Case "Enviado"
                lblEstadoContrato.Appearance.BackColor = Color.LimeGreen
            Case "Rechazado"
                lblEstadoContrato.Appearance.BackColor = Color.Black
            Case Else
                lblEstadoContrato.Appearance.BackColor = Color.Transparent
        End Select

        ' The contract date editor's label always shows the current status text.
        dtFContratoFirmado.Properties.AdvancedModeOptions.Label = cboEstadoContrato.Text
    End Sub

    Private Sub nbHojaActuaciones_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbHojaActuaciones.ElementClick
        ' With no detail lines the route sheet does not open.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se han Encontrado Actuaciones", False, False, False, "", "")
            Exit Sub
        End If

        Dim frmHRA As New frmHojaRutaActuaciones

        frmHRA.txtNumeroDoc.Text = txtNumeroDoc.Text
        frmHRA.txtCliente.Text = slueNombre.Text
        frmHRA.txtEventoPresupuesto.Text = memObservaciones.Text
        ' The dates are passed as dd/MM/yyyy text. Details are reloaded after the dialog closes,
        ' so changes made there show in the grid.
        frmHRA.dtInicio.EditValue = Format(dtFechaInicio.EditValue, "dd/MM/yyyy")
        frmHRA.dtFin.EditValue = Format(dtFechaDevol.EditValue, "dd/MM/yyyy")

        frmHRA.ShowDialog()
        frmHRA.Dispose()
        MostrarDetalles()
    End Sub

    ''' <summary>
    ''' The availability button on the maintenance bar runs ComprobarFaltas for this quote.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickComprobarDisponibilidad() Handles CtlBarraMtoGestion1.ClickComprobarDisponibilidad
        ComprobarFaltas()
    End Sub
End Class
