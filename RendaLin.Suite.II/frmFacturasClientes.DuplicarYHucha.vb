' Duplicates the shown customer invoice, adds it to the CategoriasAyto_Hucha table, applies packs
' and line discounts, and writes contract and item links to FacClientes. Most actions key on the
' invoice number in txtNumeroDoc and run SQL built as strings through objFunciones.ExecuteSql,
' with text passed through quote doubling or CaracterNoValido. Two mode values gate the actions:
' nbModoBarra.Caption for duplicating, and CtlBarraMtoGestion1.ModoBarra for the Hucha entry.
' Duplicating sets both to "DUPLICAR", so those checks stay consistent only while the two values
' match.
Partial Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Colours the disabled appearance of the mode indicator from its caption text. Matching is
    ''' exact and case-sensitive, including the accent in "EDICIÓN", and a caption not listed keeps
    ''' its current colours.
    ''' </summary>
    Private Sub ControlInfoModo()
        ' Le aplico colores especiales

        Select Case Me.nbModoBarra.Caption
            ' Consultas
            Case "CONSULTAS"
                Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                Me.nbModoBarra.AppearanceDisabled.ForeColor = Color.White
                ' Edición
            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR"
                ' Every editing-style mode shares gold on black, including "DUPLICAR", which
                ' nbDuplicarDoc_ElementClick sets.
                Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                Me.nbModoBarra.AppearanceDisabled.ForeColor = Color.Black
                ' Altas
            Case "ALTAS"
                Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                Me.nbModoBarra.AppearanceDisabled.ForeColor = Color.White

            Case "ELIMINAR"
                Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Black
                Me.nbModoBarra.AppearanceDisabled.ForeColor = Color.White


        End Select

    End Sub

    ''' <summary>
    ''' After two prompts, locks the consultation controls, sets the year, keeps the old reference
    ''' in sCambiosAntiguos, switches both mode displays to DUPLICAR and zeroes the number while the
    ''' grid stays disabled.
    ''' </summary>
    Private Sub nbDuplicarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarDoc.ElementClick
        ' Sólo se podrá si está logeado TIPO EMPRESA.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            ' A user with an assigned client leaves with no message, so only users whose
            ' ClienteAsignado is 0 reach the rest.
            Exit Sub
        End If

        If Me.nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar una Factura en MODO CONSULTAS.")

        Else

            ' Primero Chequeamos que haya un Cliente Seleccionado
            If CInt(txtCodigo.EditValue) = 0 Then
                objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar")
                txtCodigo.Focus()
            Else

                Dim vtRetorno As MsgBoxResult


                ' Only an explicit No cancels, and any other result carries on.
                vtRetorno = objMsgBoxVoz.Show("¿Desea Duplicar esta Factura?", , True)
                If vtRetorno = vbNo Then
                    Exit Sub
                End If

                ' BloquearControlesCONSULTA runs before the answer is tested, so the controls are
                ' locked whichever answer is given.
                vtRetorno = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual de la Factura?", , True, , "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede Cambiar el Año, la Serie, Cliente, Forma de Pago, etc...")
                ' Bloqueamos la Pantalla
                BloquearControlesCONSULTA(True)
                If vtRetorno = vbYes Then
                    ' Takes four characters from position 2 of the document number, so a number
                    ' such as "F2023-00015" gives the year "2023".
                    txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
                Else
                    ' Otherwise the current calendar year, as text.
                    txtAño.EditValue = Format(Now, "yyyy")
                End If

                ' Le permito Mover Líneas
                Me.bMoverLineasActivado = True

                ' Renumeramos las Lineas, pero sin volver a Guardarlas (el False)
                Me.RenumerarLineas(False)
                ' Guardo el Mensaje de Cambios Realizados
                sCambiosAntiguos = Me.txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(Me.dtFecha.EditValue) & ")"

                ' Cambiamos el estado de la Barra
                CtlBarraMtoGestion1.ControlModo("DUPLICAR")
                ' The caption is set by hand as well as through ControlModo, because handlers in
                ' this form test nbModoBarra.Caption.
                Me.nbModoBarra.Caption = "DUPLICAR"

                ' Control de Navegación
                Me.cmdRegAnterior.Visible = False
                ' Hiding previous and next keeps the user on this record while the duplicate is
                ' pending.
                Me.cmdRegSiguiente.Visible = False

                ' Ponemos los valores vacíos
                txtHora.Text = ""

                ' The number goes to 0, and the number box and detail grid are disabled, so
                ' neither can be edited in this mode.
                txtNumero.EditValue = 0

                txtNumero.Enabled = False
                GridDetalles.Enabled = False

                txtNumero.Focus()

            End If


        End If
    End Sub

    ''' <summary>
    ''' After a Yes, writes the chosen contract and item straight to the FacClientes row with the
    ''' shown number, and nothing on the form is reloaded.
    ''' </summary>
    Private Sub cmdActuContrato_Click(sender As Object, e As EventArgs) Handles cmdActuContrato.Click

        Dim vtRetorno As MsgBoxResult

        vtRetorno = objMsgBoxVoz.Show("¿Desea Actualizar El Contrato y la Partída?", , True)
        ' Unlike the other prompts here, anything but Yes cancels.
        If vtRetorno <> vbYes Then Exit Sub

        Dim sSql As String

        ' Single quotes in the number are doubled so they do not end the SQL literal.
        sSql = "UPDATE FacClientes SET numCdContrato=" & objFunciones.QuitarNuloN(slueContrato.EditValue) & ", numCdPartida=" & objFunciones.QuitarNuloN(sluePartida.EditValue) & " WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)


    End Sub

    ''' <summary>
    ''' Inserts one Hucha row for the given invoice, with client, delivery address, category, date,
    ''' notes, user, observations and amounts read from the form controls.
    ''' </summary>
    Private Sub ImplementarHucha(sNumFactura As String, sNotas As String)

        Dim sEmpresa As String = objConfiguracion.struConfiGeneral.CifEmp
        ' Returns at once unless the configured company tax id equals one of these two fixed
        ' values.
        If sEmpresa <> "B00000001" AndAlso sEmpresa <> "B00000002" Then Exit Sub ' Sólo funciona con estas empresas


        Dim sCampos As String
        Dim sValores As String
        ' numId comes from objFunciones.Contador for this table and series "A" and is written
        ' first. sCampos and sValores must grow in the same order so each value lines up with its
        ' column.
        Dim nNum As Long = objFunciones.Contador("CategoriasAyto_Hucha", "A")
        sValores = nNum
        sCampos = "numId"


        Dim sSql As String

        sValores = sValores & "," & objFunciones.PuntosXComas(txtCodigo.EditValue)
        sCampos = sCampos & ",numCdCliente"

        sValores = sValores & "," & objFunciones.PuntosXComas(slueDomiEnvio.EditValue)
        sCampos = sCampos & ",numCdDomi"

        sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboCategoria.Text) & "'"
        sCampos = sCampos & ",strCategoria"

        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sNumFactura) & "'"
        sCampos = sCampos & ",strNumFactura"

        ' The date is written day-first as text, so 5 March 2024 becomes '05/03/2024'.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",fecFechaFactura"


        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sNotas) & "'"
        sCampos = sCampos & ",strNotas"

        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.Usuario) & "'"
        sCampos = sCampos & ",strUsuario"

        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sCampos = sCampos & ",strEvento"

        sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue)
        sCampos = sCampos & ",numBiDestino"

        ' numHaber is the taxable base minus txtBiCat, so a base of 1000 and 600 gives 400.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue - txtBiCat.EditValue)
        sCampos = sCampos & ",numHaber"

        sSql = "INSERT INTO CategoriasAyto_Hucha (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub


    Private Sub nbClasi_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbClasi.ElementClick
        ' Shows page 1 of the data frame, and nbVolverDatos returns to page 0.
        Me.NavigationFrameDatos.SelectedPageIndex = 1
    End Sub

    Private Sub nbVolverDatos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVolverDatos.ElementClick
        Me.NavigationFrameDatos.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Adds the shown invoice to the Hucha only if an invoice is selected, the bar is in
    ''' consultation mode, the user confirms and no row exists yet for the same number.
    ''' </summary>
    Private Sub nbHucha_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbHucha.ElementClick

        If txtNumeroDoc.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Factura")
            Exit Sub
        End If

        ' This test reads CtlBarraMtoGestion1.ModoBarra, not the nbModoBarra caption.
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        Dim vtRetorno As MsgBoxResult

        vtRetorno = objMsgBoxVoz.Show("¿Desea Añadir esta Factura a la Hucha?", , True)
        If vtRetorno = vbNo Then Exit Sub


        ' Miramos a ver si es ya está incluída
        Dim sNumFactura2 As String
        ' A non-empty result is taken to mean the invoice number already has a Hucha row.
        sNumFactura2 = objFunciones.Vinculo("CategoriasAyto_Hucha", "strNumFactura", "strNumFactura", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)

        If sNumFactura2 <> "" Then
            objMsgBoxVoz.Show("Esta Factura ya está Incluída en la Hucha")
            Exit Sub
        End If


        ' For other companies ImplementarHucha does nothing, and no message confirms the insert.
        ImplementarHucha(txtNumeroDoc.Text, memNotas.Text)


    End Sub

    ''' <summary>
    ''' Opens the pack dialog on this document's lines, then reprices every ConFacClientes row for
    ''' the document and refreshes the grid.
    ''' </summary>
    Private Sub cmdAddPack_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddPack.ElementClick

        Dim sSql As String

        Dim sNumero As String
        If txtNumeroDoc.Text <> "" Then
            sNumero = Me.txtNumeroDoc.Text
        Else
            ' With an empty invoice number, lines are keyed by UsuarioNum instead.
            sNumero = objFunciones.UsuarioNum
        End If

        Dim frm As New frmAñadirPacks
        frm.sTablaCon = "ConFacClientes"
        frm.sNombreCampoDoc = "strNumFactura"
        frm.sIdLineaCon = "nIdConFacCliente"
        frm.sNumero = sNumero
        frm.sRegimen = cboRegiIva.Text
        frm.nAlma = slueAlmacen.EditValue
        frm.bAlquiler = chkAlquiler.Checked
        ' 19/03/2018
        ' Calculamos los coeficientes de Días de Alquiler
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' Rental days count both ends, so a start of 1 March and a return of 3 March gives
            ' DateDiff 2, plus 1, or 3. The same value goes to slueCoeficientes and then to
            ' numCoeficiente.
            frm.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        Else
            ' A missing or invalid date on either side gives one day.
            frm.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If
        frm.numCoeficiente = slueCoeficientes.EditValue

        frm.fecFechaInicio = dtFechaInicio.EditValue
        frm.fecFechaFin = dtFechaDevol.EditValue

        frm.sModo = CtlBarraMtoGestion1.ModoBarra

        frm.ShowDialog()
        frm.Dispose()

        ' The key is worked out again after the dialog closes, by the same rule.
        If txtNumeroDoc.Text <> "" Then
            sNumero = Me.txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If

        sSql = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumero, "'", "''") & "'"
        RecalcularPrecios(sSql, "strNumFactura", "nIdConFacCliente", sNumero, "ConFacClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        ' Mostramos los Detalles
        MostrarDetalles()

    End Sub

    ''' <summary>
    ''' Blocks items flagged bolSinDto, otherwise saves the dialog's formula to the line's database
    ''' row and copies the real discount and formula into the grid.
    ''' </summary>
    Private Sub cmdDescuentos_Click(sender As Object, e As EventArgs) Handles cmdDescuentos.Click

        Dim bSinDto As Boolean
        bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", GridDetallesView.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Boolean)

        If bSinDto = True Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos")
            Exit Sub
        End If


        Dim nFila As Integer
        nFila = Me.GridDetallesView.FocusedRowHandle
        Dim nIdLin As Integer
        ' The line id is read before the dialog opens and used in the UPDATE's WHERE clause.
        nIdLin = Me.GridDetallesView.GetFocusedRowCellValue("nIdConFacCliente")

        Dim frm As New Auxiliares.frmFormulaDto
        frm.ShowDialog()

        Dim sSql As String
        ' This runs however the dialog was closed and writes whatever formula text it holds.
        sSql = "UPDATE ConFacClientes SET strFormulaDto='" & Replace(frm.txtFormula.Text, "'", "''") & "' WHERE nIdConFacCliente=" & nIdLin
        objFunciones.ExecuteSql(sSql)


        Me.GridDetallesView.SetRowCellValue(Me.GridDetallesView.FocusedRowHandle, "numDto", frm.txtDtoReal.EditValue)
        Me.GridDetallesView.SetRowCellValue(Me.GridDetallesView.FocusedRowHandle, "strFormulaDto", frm.txtFormula.Text)
        frm.Dispose()

        ' Puts focus back on the row saved before the dialog.
        Me.GridDetallesView.FocusedRowHandle = nFila


    End Sub

    Private Structure struControlArt
        Public nStock As Single
        Public nBultosPalets As Single
        Public nMinimoCompra As Single
        Public bMinCompra As Boolean
        Public nMinimoVenta As Single
        Public bMinVenta As Boolean
        Public numUniCaja As Single
        Public numPeso As Single
        Public nPrecioReal As Single
        Public nDtoReal As Single
        Public bNoAplicarCoef As Boolean
        Public bCoeficientePorUno As Boolean

        Public bNoControlDispo As Boolean

        Public bSinDto As Boolean
    End Structure

    ''' <summary>
    ''' Mirrors the retention percentage in the label, so 15 shows "RETENCIÓN AL 15%", and zero
    ''' clears it.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoTextChanged() Handles CtlResumenIva1.RetencionEventoTextChanged
        If CtlResumenIva1.txtPorRetencion.EditValue <> 0 Then
            lblInfoRet.Text = "RETENCIÓN AL " & CtlResumenIva1.txtPorRetencion.EditValue & "%"
        Else
            lblInfoRet.Text = ""
        End If
    End Sub
End Class
