' Adds detail lines to a supplier invoice. AltasLineasDetalle reads the entry controls on the form
' and looks up VAT, currency and rental data through objFunciones.Vinculo. It then builds an
' INSERT into ConFacProveedores and recalculates prices, statistics, the change log and stock.
' CargarComposicionLote expands a lot into its component rows from the Lotes table, loads each row
' into the same controls and calls AltasLineasDetalle once per component with the lot code, so the
' form controls carry data between the two. Shared fields tie the calls together: sGrupoRef and
' sSubGrupoRef hold group values for lot lines, IdLineaLote links components to the lot line until
' it is reset to 0, and sFormulaDto is used up by one line. BorrarDatos empties the entry controls
' and the per-article flags in struControlArticulo so they do not carry over to the next
' reference.
Imports Funciones
Imports Auxiliares

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts one line built from the current entry controls and the optional lot code sLote. An
    ''' empty sLote means a standalone line whose group values come from the text boxes.
    ''' bInfoProcesos decides whether progress messages go to lstProcesos. The method can end
    ''' without inserting anything: on a duplicate new invoice number, on a zero quantity for an
    ''' article whose bolCompraVenta is False while bEanVencom is set, or on a cancelled
    ''' serial-number dialog.
    ''' </summary>
    Public Sub AltasLineasDetalle(sLote As String, bInfoProcesos As Boolean)
        Dim SqlCad As String
        Dim Campos As String
        Dim Valores As String
        Dim sCtaVentas As String
        Dim nPorIva As Single
        Dim nPorRe As Single
        Dim nIdTipoIva As Integer
        Dim nIdDivisa As Integer
        Dim nUdsPack As Single
        Dim nVal As Single
        Dim nVector As Single
        Dim sRefFabricante As String
        Dim nIdLinea As Long
        Dim nIdNumFactura As String
        Dim sNumSeries As String
        Dim bCambioCoeficiente As Boolean = False

        ' Lines are keyed by the document number shown on the form, or by objFunciones.UsuarioNum
        ' when none is shown.
        If txtNumeroDoc.Text <> "" Then
            nIdNumFactura = txtNumeroDoc.Text
        Else
            nIdNumFactura = objFunciones.UsuarioNum
        End If

        ' In ALTAS mode the number composed from series, year and number only serves to reject a
        ' duplicate in FacProveedores. The lines themselves are still keyed by UsuarioNum.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            nIdNumFactura = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If Not objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", nIdNumFactura, 1).dsDatos Is Nothing Then
                objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                ' Resetting the number to 0 and focusing it makes the user enter a different
                ' number before the line can be added.
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
            nIdNumFactura = objFunciones.UsuarioNum
        End If

        ' bolCompraVenta chooses two paths below. When False and bEanVencom is set, serial numbers
        ' are requested; when True, warehouse stock is moved after the insert.
        Dim bControlArticulo As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, NumTipoDato.Text, NumTipoDato.Logico, "")
        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
            If bControlArticulo = False Then
                If txtCantidad.EditValue = 0 Then
                    objMsgBoxVoz.Show("Introduzca una Cantidad", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                Else
                    ' The dialog receives the line's quantity, price, date and warehouse and
                    ' returns serial numbers in sSeries, later stored in strNumSeries. bCancelar
                    ' aborts the whole line.
                    Dim objEntradaArticulos As New frmEntradaArtCompras
                    objEntradaArticulos.lblRef.Text = txtReferencia.Text
                    objEntradaArticulos.txtCantidad.EditValue = txtCantidad.EditValue
                    objEntradaArticulos.txtPrecio.EditValue = txtPrecio.EditValue
                    objEntradaArticulos.dtFecha.EditValue = dtFecha.EditValue
                    objEntradaArticulos.slueAlmacen.EditValue = slueAlmacen.EditValue
                    objEntradaArticulos.ShowDialog()
                    sNumSeries = objEntradaArticulos.sSeries
                    If objEntradaArticulos.bCancelar = True Then Exit Sub
                End If
            End If
        End If

        ' Regime text other than these three leaves both percentages at their default 0, the same
        ' result as Exento.
        Select Case cboRegiIva.Text
            Case "General"
                ' With chkMonoIva checked, every line takes the supplier's single VAT type instead
                ' of the article's own type.
                If chkMonoIva.Checked = False Then
                    nIdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Text, NumTipoDato.Numerico, "")
                Else
                    nIdTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                End If
                nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nIdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Text, NumTipoDato.Numerico, "")
                Else
                    nIdTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                End If
                nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIdTipoIva,
                        NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                ' Only the Recargo regime fills the surcharge percentage; General leaves nPorRe at
                ' 0.
                nPorRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nIdTipoIva,
                        NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            Case "Exento"
                nPorIva = 0
                nPorRe = 0
        End Select

        ' The same counter value becomes both the line id and nNumLineaDocumento. It is also kept
        ' in nIdLineaUpdate.
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        'Preparar Grabar Linea
        Campos = "nIdConFacProve"
        Valores = nIdLinea
        Campos = Campos & ",strNumFactura"
        ' Text values are quoted by doubling each single quote, so a reference AB'1 is written as
        ' 'AB''1' inside the SQL.
        Valores = Valores & ",'" & Replace(nIdNumFactura, "'", "''") & "'"
        Campos = Campos & ",nNumLineaDocumento"
        Valores = Valores & "," & nIdLinea
        nIdLineaUpdate = nIdLinea
        ' The grid row that had focus is remembered together with the new line id.
        nPosicionnNumLineaDocumento = GridDetallesView.FocusedRowHandle
        Campos = Campos & ",strReferencia"
        Valores = Valores & ",'" & Replace(txtReferencia.Text, "'", "''") & "'"
        Campos = Campos & ",strRefFabricante"
        sRefFabricante = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text,
                        NumTipoDato.Text, NumTipoDato.Text, "")
        Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(sRefFabricante), "'", "''") & "'"
        Campos = Campos & ",strDescripcion"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        Campos = Campos & ",numCdAlmacen"
        ' Zero warehouse and zero quantity are replaced by 1 in the controls themselves, so these
        ' defaults also reach the stock movement and the change log further down.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        Valores = Valores & "," & slueAlmacen.EditValue
        Campos = Campos & ",numCantidad"
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        Valores = Valores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)
        Campos = Campos & ",numCoste"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)
        ' Articles flagged bSinDto never keep a discount. The control is zeroed before the
        ' discount is written and before its amount is computed.
        If struControlArticulo.bSinDto = True Then txtPorDto.EditValue = 0.0
        Campos = Campos & ",numDto"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)

        ' numDescuento is written only for a nonzero discount and is a per-unit amount: price 20
        ' at 15% gives 20 × 15 / 100 = 3.
        If txtPorDto.EditValue <> 0 Then
            Campos = Campos & ",numDescuento"
            Valores = Valores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        ' numTotal is the gross quantity × price without the discount, e.g. 4 × 20 = 80.
        ' RecalcularPrecios runs over all lines afterwards.
        Campos = Campos & ",numTotal"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        nVal = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        nVal = objFunciones.Redondear(nVal, 2)

        ' The currency comes from the article, and its numValor is stored with the line as
        ' numValorDivisa.
        nIdDivisa = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text,
                        NumTipoDato.Text, NumTipoDato.Numerico, "")
        nVector = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nIdDivisa, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        Campos = Campos & ",numValorDivisa"
        Valores = Valores & "," & objFunciones.PuntosXComas(nVector, False)

        sCtaVentas = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", sCtaVentas,
                        NumTipoDato.Numerico, NumTipoDato.Text, "")
        Campos = Campos & ",numTipoIVA"
        ' numTipoIVA and numTipoRE hold the percentages found above, not the VAT type code.
        Valores = Valores & "," & objFunciones.PuntosXComas(nPorIva, False)
        Campos = Campos & ",numTipoRE"
        Valores = Valores & "," & objFunciones.PuntosXComas(nPorRe, False)

        ' Rental lines also store the number of days, a coefficient and the rental dates.
        If chkAlquiler.Checked Then
            'Almacenar las fechas en los Detalles
            '//////////////////////////////////////
            Campos = Campos & ",numDiasAlq"

            ' Days count both ends: day 1 to day 5 gives DateDiff 4 + 1 = 5. The line's own
            ' dtInicio/dtFin are used when dtInicio holds a date; otherwise
            ' dtFechaInicio/dtFechaDevol are used.
            If Not IsDate(dtInicio.EditValue) Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If

            Valores = Valores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
            Campos = Campos & ",numCoeficiente"

            ' The coefficient is 1 when the configuration turns coefficients off. Otherwise the
            ' flags bCoeficientePorUno/bNoAplicarCoef choose it across the two If blocks, each
            ' combination matching one branch: True/False or True/True give 1, False/True uses the
            ' number of days, and False/False uses the coefficient chosen in slueCoeficientes.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                Valores = Valores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    Valores = Valores & ",1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    Valores = Valores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If

                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    Valores = Valores & ",1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty coefficient selection means the rental days go beyond the
                    ' coefficient table. The user is warned and 1 is used instead.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del " &
                                        "coeficiente, el programa asignará 1, puede cambiarlo en la " &
                                        "rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If

                    ' A zero selection falls back to the highest numCoef in the Coeficientes
                    ' table.
                    If slueCoeficientes.EditValue <> 0 Then
                        Valores = Valores & "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    Else
                        'Guardar el Coeficiente Máximo
                        SqlCad = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        Dim TALQCoef As DataTable = objFunciones.LlenarDataTable(SqlCad)
                        If TALQCoef.Rows.Count > 0 Then
                            Dim ROWALQCoef As DataRow = TALQCoef.Rows(0)
                            Valores = Valores & "," & objFunciones.PuntosXComas(ROWALQCoef("Coef"), False)
                        End If
                    End If
                End If
            End If

            ' Each date is written only when its control holds a date, as the first ten characters
            ' of its text form.
            If IsDate(dtInicio.EditValue) Then
                Campos = Campos & ",fecFechaInicio"
                Valores = Valores & ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFin.EditValue) Then
                Campos = Campos & ",fecFechaFin"
                Valores = Valores & ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If

        End If

        Campos = Campos & ",strGrupoRef"
        ' Lines added from a lot take group and subgroup from the fields that
        ' CargarComposicionLote fills. Other lines take them from the text boxes.
        If sLote <> "" Then
            Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        Else
            Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        End If

        Campos = Campos & ",strSubGrupoRef"
        If sLote <> "" Then
            Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        Else
            Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"
        End If

        Campos = Campos & ",strNumSeries"
        Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(sNumSeries), "'", "''") & "'"
        Campos = Campos & ",strFormulaDto"
        ' sFormulaDto is cleared right after use, so the formula applies to this one line only.
        Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"
        sFormulaDto = ""
        Campos = Campos & ",bolLote"
        ' CLng of a Boolean gives -1 for True and 0 for False; that value is stored in bolLote.
        Valores = Valores & "," & CLng(chkLote.Checked)

        If chkLote.Checked = True Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If
        Campos = Campos & ",strLote"
        Valores = Valores & ",'" & Replace(objFunciones.QuitarNulo(sLote), "'", "''") & "'"

        'Buscar la Linea del Lote
        Campos = Campos & ",nIdLoteCon"
        ' The first line added with chkLote checked stores its own id in IdLineaLote, so its
        ' nIdLoteCon points to itself. Later lines keep that id until CargarComposicionLote resets
        ' it to 0, which links the components to the lot line.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then IdLineaLote = nIdLinea
        End If

        Valores = Valores & "," & objFunciones.QuitarNuloN(IdLineaLote)

        SqlCad = "INSERT INTO ConFacProveedores (" & Campos & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(SqlCad)

        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If objConfiguracion.struConfiGeneral.UtilEan And bCambioCoeficiente = True Then
                If bInfoProcesos = True Then
                    lstProcesos.Items.Add("Actualizando Orden de Carga de la Referencia " & txtReferencia.Text & " " &
                                        txtDescripcion.Text & "...")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                    Application.DoEvents()
                End If
                objOrdenCarga.AñadirReferenciaOrdenCarga(txtReferencia.Text, txtCantidad.EditValue, txtDescripcion.Text,
                                                        txtNumeroDoc.Text, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, sLote)
            End If
        End If

        ' After the insert, all lines of the invoice are selected again so RecalcularPrecios can
        ' recompute them using numCoste as the price column. The pending cell edits in
        ' modifiedCells are then discarded.
        SqlCad = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & Replace(nIdNumFactura, "'", "''") & "'"
        RecalcularPrecios(SqlCad, "strNumFactura", "nIdConFacProve", nIdNumFactura, "ConFacProveedores",
                        chkAlquiler.EditValue, "numCoste", False)
        modifiedCells.Clear()


        '/////////////////////////////////////////////
        'ESTADISTICA
        '/////////////////////////////////////////////
        CalcularPartidasEstadisticas(nIdNumFactura)


        ' Lines added while editing an existing invoice are recorded in the change log with their
        ' reference, price and discount.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            objControlCambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", nIdNumFactura,
                                                        "Referencia Añadida DESDE la Factura Original (MODO EDICIÓN) " & vbNewLine &
                                                                txtReferencia.Text & " " & txtDescripcion.Text &
                                                                vbNewLine &
                                                                "Precio: " & txtPrecio.EditValue & "   " &
                                                                "% Dto.: " & txtPorDto.EditValue)
        End If

        'Manipulacion automatica del Almacen
        If bControlArticulo = True Then
            ' Each progress message is added and then selected so the list scrolls to it. DoEvents
            ' lets the list repaint during long lot expansions.
            If bInfoProcesos = True Then
                lstProcesos.Items.Add("Actualizando el Almacen de la Referencia " & txtReferencia.Text & " " &
                                        txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
            End If
            ' Stock-managed articles get an ENTRADA movement for the line's quantity in its
            ' warehouse. This runs per line, so each lot component moves its own stock.
            objFunciones.MoverAlmacenCompraVenta("ENTRADA", txtReferencia.Text, slueAlmacen.EditValue,
                                                 txtCantidad.EditValue, 0)
        End If

        ' Outside ALTAS the invoice is marked as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Resets the entry area for the next reference. Group and subgroup selections survive when
    ''' chkMantener is checked. The flags in struControlArticulo are zeroed because
    ''' AltasLineasDetalle reads bSinDto, bCoeficientePorUno and bNoAplicarCoef; if left set, they
    ''' would apply to the next article.
    ''' </summary>
    Private Sub BorrarDatos()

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

        txtImporte.EditValue = 0.0
        txtReferencia.Text = ""

        'Botones
        btnOK.Visible = False
        GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False
        picImage.Visible = False

        struControlArticulo.nBultosPalets = 0
        struControlArticulo.nMinimoCompra = 0
        struControlArticulo.bMinCompra = False
        struControlArticulo.nMinimoVenta = 0
        struControlArticulo.bMinVenta = False
        struControlArticulo.nStock = 0
        struControlArticulo.numPeso = 0
        struControlArticulo.numUniCaja = 0
        struControlArticulo.nPrecioReal = 0
        struControlArticulo.nDtoReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        struControlArticulo.bSinDto = False

        lblStock.Text = ""
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        txtInfoDomicilio.Text = ""

        'ULTIMO PRECIO DTO
        InfoUltimoPrecioDto()
        ' Focus goes back to the reference box so the next line can be typed straight away.
        txtReferencia.Focus()

    End Sub


    ''' <summary>
    ''' Expands the lot sLote into one invoice line per Lotes row, in nNumLineaDocumento order,
    ''' multiplying each quantity by nCanti: a component of 2 units in a lot taken 3 times is added
    ''' with 6. Each row is loaded into the entry controls and passed to AltasLineasDetalle with the
    ''' lot code, so every component goes through the same VAT, rental, stock and statistics steps.
    ''' </summary>
    Private Sub CargarComposicionLote(sLote As String, nCanti As Single, bSoloOrdenCarga As Boolean, bInfoProcesos As Boolean)

        Dim bIncluirPreLote As Boolean
        Dim SqlCad As String
        Dim TREF As DataTable
        Dim ROWREF As DataRow
        Dim sLoteOrigen As String

        bIncluirPreLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote,
                        NumTipoDato.Text, NumTipoDato.Logico, "")

        sLoteOrigen = sLote

        ' Unchecking chkLote keeps components from being stored as lots and from replacing
        ' IdLineaLote, so they all keep the lot line's id.
        chkLote.EditValue = 0
        SqlCad = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        TREF = objFunciones.LlenarDataTable(SqlCad)

        For Each ROWREF In TREF.Rows
            txtReferencia.Text = ROWREF("strReferencia")
            ' InformacionRef runs before the row's description, warehouse, quantity and cost are
            ' set. The row's values therefore replace anything it puts in those controls.
            InformacionRef(ROWREF("strReferencia"), True)
            txtDescripcion.Text = ROWREF("strDescripcion")
            slueAlmacen.EditValue = ROWREF("numCdAlmacen")

            txtCantidad.EditValue = ROWREF("numCantidad") * nCanti
            txtPrecio.EditValue = ROWREF("numCoste")
            ' Components are added without any discount.
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0

            ' Group and subgroup come from the Lotes row when present, otherwise from the form's
            ' text boxes. AltasLineasDetalle reads these fields because sLote is not empty.
            If objFunciones.QuitarNulo(ROWREF("strGrupoRef")) <> "" Then
                sGrupoRef = ROWREF("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If


            If objFunciones.QuitarNulo(ROWREF("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = ROWREF("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If

            AltasLineasDetalle(sLote, bInfoProcesos)
        Next

        ' Resetting IdLineaLote ends the link, so the next lot or standalone line does not inherit
        ' this lot's line id.
        IdLineaLote = 0

    End Sub


End Class
