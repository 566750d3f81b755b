' Adds one detail line to a customer invoice from the values typed in the form's line-entry
' controls, and clears those controls for the next line. AltasLineasDetalle validates the entry
' and resolves the invoice number and VAT percentages. It then builds parallel column and value
' lists for a single INSERT into ConFacClientes, recalculates the invoice's lines, refreshes
' statistics, logs edits and, when the article's bolCompraVenta result is True, records a stock
' exit. Lot entries share state across calls through sGrupoRef, sSubGrupoRef and IdLineaLote, and
' each insert consumes and empties sFormulaDto. BorrarDatos resets the entry controls and the
' struControlArticulo flags that the insert reads.
Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Acciones Sobre Contadores Detalles"


    ''' <summary>
    ''' sLote is the lot name written to strLote. When it is not empty, the group and subgroup come
    ''' from values remembered by an earlier lot line instead of the text boxes. bInfoProcesos only
    ''' decides whether a progress message is shown before the stock movement. Every early Exit Sub
    ''' happens before the INSERT, so a rejected entry writes nothing.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sLote As String, ByVal bInfoProcesos As Boolean)
        Dim strSql As String, strCampos As String, strValores As String
        Dim numTpcIva As Single, numTpcRe As Single, nIdLineaActualizar As Long
        Dim strSerieNueva As String, numLinea As Integer, numPrecioNeto As Single
        Dim strNumFacturaNueva As String, nCoste As Single, nTpcCoste As Single
        Dim nTpcVenta As Single, nValorDivisa As Single, sCtaVentas As String
        Dim iTipoIva As Integer, bBloqKlls As Boolean, sRefProve As String
        Dim dsConsulta As DataSet, nVueltas As Integer, sUndMedi As String
        Dim bdtTarifas As Boolean, nIvaRecargo As Single, nIvaRegGen As Single
        Dim dsTarifas As DataSet, nIdLinea As Long, bNoImpri As Boolean
        Dim strBuscar As String, drRowRef As DataRow(), sTipoArticulo As String
        Dim dtConsulta As DataTable


        ' The typed document number is the default, falling back to UsuarioNum when empty; in
        ' ALTAS mode it is replaced below.
        If txtNumeroDoc.Text <> "" Then
            strNumFacturaNueva = txtNumeroDoc.Text
        Else
            strNumFacturaNueva = modInicio.objFunciones.UsuarioNum
        End If

        ' The bolCompraVenta result drives two branches. When it is False, the serial-number
        ' dialog may be required. When it is True, a SALIDA stock movement is recorded after the
        ' insert.
        Dim bMovAlmacen As Boolean = modInicio.objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, 1, 3, "")

        If modInicio.objConfiguracion.struConfiGeneral.bEanVencom = True Then
            If bMovAlmacen = False Then
                ' This check runs before a zero quantity is defaulted to 1 further down, so in
                ' this branch a zero quantity stops the entry instead.
                If txtCantidad.EditValue = 0 Then
                    modInicio.objMsgBoxVoz.Show("Introduzca una Cantidad", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                End If

                Using frmVenta As New frmSalidaArtVentas
                    frmVenta.lblRef.Text = txtReferencia.Text
                    frmVenta.txtCantidad.EditValue = txtCantidad.EditValue
                    frmVenta.slueAlmacen.EditValue = slueAlmacen.EditValue
                    ' The dialog returns the chosen serial numbers in sSeries, which are later
                    ' stored in strNumSeries; if it reports bSinStock, the line is abandoned.
                    frmVenta.ShowDialog()
                    strSerieNueva = frmVenta.sSeries
                    If frmVenta.bSinStock = True Then Exit Sub
                End Using
            End If
        End If

        ' In ALTAS mode, the number built from series, year and number is only used to reject a
        ' duplicate. When that number is free, the line is still filed under UsuarioNum.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            strNumFacturaNueva = modInicio.objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue,
                                                txtNumero.EditValue)
            If modInicio.objFunciones.ConsultarRegistroNew("FacClientes", "strNumFactura",
                                                strNumFacturaNueva, 1).dsDatos IsNot Nothing Then
                modInicio.objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False,
                                    False, False, "", "")
                ' Re-enables and zeroes the number field so the user must type a different number
                ' before retrying.
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            Else
                strNumFacturaNueva = modInicio.objFunciones.UsuarioNum
            End If
        End If

        ' The VAT code comes from the article unless chkMonoIva is checked, in which case the
        ' customer's code is used. Recargo also fetches the surcharge percentage, and Exento sets
        ' both percentages to zero. Any other text leaves iTipoIva and both percentages at their
        ' default zero.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    iTipoIva = modInicio.objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia",
                                                          txtReferencia.Text, 1, 0, "")
                Else
                    iTipoIva = modInicio.objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente",
                                                          txtCodigo.EditValue, 0, 0, "")
                End If
                numTpcIva = modInicio.objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoIva, 0, 0, "")
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    iTipoIva = modInicio.objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia",
                                                          txtReferencia.Text, 1, 0, "")
                Else
                    iTipoIva = modInicio.objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente",
                                                  txtCodigo.EditValue, 0, 0, "")
                End If
                numTpcIva = modInicio.objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoIva, 0, 0, "")
                numTpcRe = modInicio.objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", iTipoIva, 0, 0, "")
            Case "Exento"
                numTpcIva = 0
                numTpcRe = 0
        End Select

        ' A zero VAT percentage outside Exento and mono-IVA needs explicit confirmation, and any
        ' answer other than Yes abandons the line.
        If cboRegiIva.Text <> "Exento" And numTpcIva = 0 And chkMonoIva.Checked = False Then
            Select Case modInicio.objMsgBoxVoz.Show("Este Articulo NO tiene IVA" & ControlChars.CrLf & "¿Desea Continuar?", False,
                                           True, False, "", "")
                Case MsgBoxResult.Yes
                Case Else
                    Exit Sub
            End Select
        End If

        ' The same counter value serves as both the row key and nNumLineaDocumento. It is also
        ' kept in nIdLineaUpdate, together with the grid's focused row handle in
        ' nPosicionnNumLineaDocumento.
        nIdLineaActualizar = modInicio.objFunciones.Contador("ContadorLineasDocs", "A")
        ' strCampos and strValores must stay in step: each column name appended is followed by
        ' exactly one value. Single quotes inside text are doubled so the SQL literal stays
        ' intact.
        strCampos = "nIdConFacCliente"
        strValores = nIdLineaActualizar
        strCampos &= ",strNumSeries"
        strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(strSerieNueva), "'", "''") & "'"
        strCampos &= ",strNumFactura"
        strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(strNumFacturaNueva), "'", "''") & "'"
        strCampos &= ",nNumLineaDocumento"
        strValores &= "," & nIdLineaActualizar
        nIdLineaUpdate = nIdLineaActualizar
        nPosicionnNumLineaDocumento = GridDetallesView.FocusedRowHandle
        strCampos &= ",strReferencia"
        strValores &= ",'" & Replace(txtReferencia.Text, "'", "''") & "'"
        strCampos &= ",strRefFabricante"
        sRefProve = modInicio.objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, 1, 1, "")
        strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(sRefProve), "'", "''") & "'"
        strCampos &= ",strDescripcion"
        strValores &= ",'" & modInicio.objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        strCampos &= ",numCdAlmacen"
        ' A zero warehouse and a zero quantity are replaced by 1 in the controls themselves, so
        ' the stored line, the total and the stock movement all use the same value.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        strValores += "," & slueAlmacen.EditValue
        strCampos &= ",numCantidad"
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        strValores &= "," & modInicio.objFunciones.PuntosXComas(txtCantidad.EditValue, False)
        strCampos &= ",numPrecio"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        If chkGastosGenerales.Checked = True Then
            strCampos &= ",numPorDtoGasto1"
            Dim numGastosGen1 As Single = modInicio.objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente",
                                                          txtCodigo.EditValue, 0, 0, "")
            strValores &= "," & modInicio.objFunciones.PuntosXComas(numGastosGen1, False)
            Dim numGastosGen2 As Single = modInicio.objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente",
                                                                  txtCodigo.EditValue, 0, 0, "")
            strCampos &= ",numPorDtoGasto2"
            strValores &= "," & modInicio.objFunciones.PuntosXComas(numGastosGen2, False)
        End If

        ' bSinDto forces the discount to zero before it feeds numDto, numDescuento and the net
        ' price.
        If struControlArticulo.bSinDto = True Then txtPorDto.EditValue = 0.0#
        strCampos &= ",numDto"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(txtPorDto.EditValue, False)

        ' numDescuento is the per-unit discount amount and is only written when there is a
        ' discount: a price of 20 with 15% gives 3.
        If txtPorDto.EditValue <> 0 Then
            'Nuevas Formulas de Dtos...
            strCampos &= ",numDescuento"
            strValores &= "," & modInicio.objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        ' numTotal is quantity times the gross price, without the discount: 4 units at 20 give 80.
        strCampos &= ",numTotal"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        Dim numPrecioNetoSinCoef As Single = modInicio.objFunciones.RestaTantoporCiento(txtPrecio.EditValue,
                                                                      txtPorDto.EditValue)
        numPrecioNetoSinCoef = modInicio.objFunciones.Redondear(numPrecioNetoSinCoef, 2)

        nCoste = modInicio.objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, 1, 0, "")

        Dim dSobreCoste As Single
        Dim dSobreVenta As Single

        ' Each margin stays zero when its divisor is not positive, which avoids division by zero.
        ' Example with net price 90 and cost 60: over cost (90-60)/60*100 = 50, and over sale
        ' (90-60)/90*100 = 33.33.
        If nCoste > 0 Then
            dSobreCoste = modInicio.objFunciones.Redondear((numPrecioNetoSinCoef - nCoste) / nCoste * 100, 2)
        End If

        If numPrecioNetoSinCoef > 0 Then
            dSobreVenta = modInicio.objFunciones.Redondear((numPrecioNetoSinCoef - nCoste) / numPrecioNetoSinCoef * 100, 2)
        End If

        strCampos &= ",nTpcSobreCoste"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(dSobreCoste, False)
        strCampos &= ",nTpcSobreVenta"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(dSobreVenta, False)
        strCampos &= ",numPrecioCoste"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(nCoste, False)
        strCampos &= ",numPrecioNeto"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(numPrecioNetoSinCoef, False)

        ' The currency value stored with the line follows the article's currency code.
        Dim numDivisa As Integer = modInicio.objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia",
                                                    txtReferencia.Text, 1, 0, "")
        Dim numValorDivi As Single = modInicio.objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", numDivisa, 0,
                                                                  0, "")
        strCampos &= ",numValorDivisa"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(numValorDivi, False)
        sCtaVentas = modInicio.objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", iTipoIva, 0, 1, "")
        ' numTipoIVA and numTipoRE receive the percentages, not the VAT code.
        strCampos &= ",numTipoIVA"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(numTpcIva, False)
        strCampos &= ",numTipoRE"
        strValores &= "," & modInicio.objFunciones.PuntosXComas(numTpcRe, False)

        ' Rental days count both ends, so the 1st to the 3rd of a month gives 3 days. The
        ' dtInicio/dtFin pair is used when dtInicio holds a date; otherwise
        ' dtFechaInicio/dtFechaDevol are used.
        If chkAlquiler.Checked = True Then
            strCampos &= ",numDiasAlq"
            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If
            strValores &= "," & modInicio.objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
            ' The global bNoUsarCoef, or bCoeficientePorUno, gives a coefficient of 1, and
            ' bNoAplicarCoef alone uses the number of days. With neither article flag, the
            ' selected coefficient is used: it falls back to 1 with a warning when none is
            ' selected, and to the highest numCoef in Coeficientes when the selection is zero.
            strCampos &= ",numCoeficiente"
            If modInicio.objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strValores += ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    strValores += ",1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    strValores += "," + modInicio.objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    strValores += ",1"
                End If
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    If slueCoeficientes.Text = "" Then
                        modInicio.objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    If slueCoeficientes.EditValue <> 0 Then
                        strValores += "," + modInicio.objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    Else
                        strSql = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        dtConsulta = modInicio.objFunciones.LlenarDataTable(strSql)
                        If dtConsulta.Rows.Count > 0 Then
                            Dim drRow As DataRow = dtConsulta.Rows(0)
                            strValores += "," + modInicio.objFunciones.PuntosXComas(drRow("Coef"), False)
                        End If
                    End If
                End If
            End If
            If IsDate(dtInicio.EditValue) Then
                strCampos &= ",fecFechaInicio"
                ' Left(..., 10) keeps the first ten characters of the date's string form, and that
                ' text goes into the quoted literal.
                strValores &= ",'" & Microsoft.VisualBasic.Left(dtInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFin.EditValue) Then
                strCampos &= ",fecFechaFin"
                strValores &= ",'" & Microsoft.VisualBasic.Left(dtFin.EditValue, 10) & "'"
            End If
        End If

        strCampos &= ",strGrupoRef"
        ' For lot lines, the group and subgroup come from sGrupoRef/sSubGrupoRef, which are
        ' captured below on a line where the lot checkbox is set, so lines of the same lot carry
        ' the same grouping.
        If sLote <> "" Then
            strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        Else
            strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        End If
        strCampos &= ",strSubGrupoRef"
        If sLote <> "" Then
            strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        Else
            strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"
        End If
        ' The group's no-print flag is checked first, and the subgroup's flag only when the
        ' group's is False. If neither is True, bNoImprimirLinea is left out of the INSERT.
        bNoImpri = modInicio.objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoFac", "strDescripcion", slueGrupoRef.Text,
                                              1, 3, "")
        If bNoImpri = False Then
            bNoImpri = modInicio.objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoFac", "strDescripcion",
                                                  slueSubGrupoRef.Text, 1, 3, "")
        End If
        If bNoImpri = True Then
            strCampos &= ",bNoImprimirLinea"
            strValores &= ",1"
        End If
        strCampos &= ",strFormulaDto"
        strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"
        ' Emptied after use so the next line does not inherit this discount formula.
        sFormulaDto = ""

        strCampos &= ",bolLote"
        ' CLng of a Boolean writes -1 for checked and 0 for unchecked.
        strValores &= "," & CLng(chkLote.Checked)
        If chkLote.Checked = True Then
            sGrupoRef = modInicio.objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = modInicio.objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If
        strCampos &= ",strLote"
        strValores &= ",'" & Replace(modInicio.objFunciones.QuitarNulo(sLote), "'", "''") & "'"
        strCampos &= ",nIdLoteCon"

        ' While the lot box is checked, the first line takes its own id as IdLineaLote, and later
        ' lines reuse that id while it stays non-zero. This links the lines through nIdLoteCon.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then IdLineaLote = nIdLineaActualizar
        End If
        strValores &= "," & modInicio.objFunciones.QuitarNuloN(IdLineaLote)

        strSql = "INSERT INTO ConFacClientes (" & strCampos & ") VALUES (" & strValores & ")"
        modInicio.objFunciones.ExecuteSql(strSql)

        ' After the insert, the prices of every line with this invoice number are recalculated,
        ' including the new one, before statistics are computed.
        strSql = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(modInicio.objFunciones.QuitarNulo(strNumFacturaNueva), "'", "''") & "'"
        RecalcularPrecios(strSql, "strNumFactura", "nIdConFacCliente", strNumFacturaNueva, "ConFacClientes",
                          chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        modifiedCells.Clear()

        CalcularPartidasEstadisticas(strNumFacturaNueva)

        ' Lines added while editing an existing invoice are logged as an incidence with their
        ' reference, description, price and discount.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            Dim strReferenciaAñadida As String = "Referencia Añadida DESDE La Factura Original (MODO EDICIÓN) " & vbCrLf &
                txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            modInicio.objControlcambios.IncidenciaDirecta(modInicio.objFunciones.Usuario, "FACTURAS VENTAS", strNumFacturaNueva, strReferenciaAñadida)
        End If

        ' The stock exit is recorded only after the line is stored, using the possibly defaulted
        ' warehouse and quantity.
        If bMovAlmacen = True Then
            If bInfoProcesos = True Then
                lstProcesos.Items.Add("Actualizando el Almacen de la Referencia " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                ' DoEvents lets the list repaint before the stock update runs.
                Application.DoEvents()
            End If

            modInicio.objFunciones.MoverAlmacenCompraVenta("SALIDA", txtReferencia.Text, slueAlmacen.EditValue, txtCantidad.EditValue, 0)
        End If

        ' Outside ALTAS mode, the invoice is marked as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Clears the article entry area for the next line. The group and subgroup survive when
    ''' chkMantener is checked. The struControlArticulo flags read by AltasLineasDetalle (bSinDto,
    ''' bNoAplicarCoef, bCoeficientePorUno) are reset, so one article's flags do not carry over to
    ''' the next.
    ''' </summary>
    Private Sub BorrarDatos()
        Dim SQLstr As String

        lblUndMedi.Text = ""
        chkLote.Checked = False
        chkLote.Visible = False
        picImage.Visible = False

        If chkMantener.Checked = False Then
            slueGrupoRef.EditValue = Nothing
            slueSubGrupoRef.EditValue = Nothing
            slueGrupoRef.Text = ""
            slueSubGrupoRef.Text = ""
        End If

        PanelGrupos.Visible = False
        txtDescripcion.Text = ""
        lblMinimoCompra.Text = ""
        lblMinimoVenta.Text = ""
        lblPesoRef.Text = ""
        lblUniCaja.Text = ""
        lblInfoDtos.Text = ""
        lblMinimoCompra.Visible = False
        lblMinimoVenta.Visible = False
        lblUniCaja.Visible = False
        lblPesoRef.Visible = False
        txtImporte.EditValue = 0.0#
        txtReferencia.Text = ""
        btnOK.Visible = False
        GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False
        picImage.Visible = False

        struControlArticulo.nBultosPalets = 0.0#
        struControlArticulo.nMinimoCompra = 0.0#
        struControlArticulo.bMinCompra = False
        struControlArticulo.nMinimoVenta = 0.0#
        struControlArticulo.bMinVenta = False
        struControlArticulo.nStock = 0.0#
        struControlArticulo.numPeso = 0.0#
        struControlArticulo.numUniCaja = 0.0#
        struControlArticulo.nPrecioReal = 0.0#
        struControlArticulo.nDtoReal = 0.0#
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        struControlArticulo.bSinDto = False

        lblStock.Text = ""

        txtPorDto.EditValue = 0.0#
        txtCantidad.EditValue = 0.0#
        txtPrecio.EditValue = 0.0#

        cmdActuContrato.Visible = False
        txtInfoDomicilio.Text = ""

        ' Runs after price, discount and quantity have been zeroed, and focus returns to the
        ' reference field last.
        InfoUltimoPrecioDto()

        txtReferencia.Focus()
    End Sub

#End Region

End Class
