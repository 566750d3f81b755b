' Adds one detail line to a customer delivery note and resets the line-entry controls for the next
' article. AltasLineasDetalle reads the entry controls and the per-article flags in
' struControlArticulo, looks up tax rates, cost and currency, and builds an INSERT into
' ConAlbClientes column by column. It then updates availability and warehouse stock, recalculates
' prices for the whole note, refreshes statistics and logs the change when editing. BorrarDatos
' clears the same controls and flags that AltasLineasDetalle reads, so one article's settings do
' not carry over to the next. Form fields such as sGrupoRef, sSubGrupoRef, sFormulaDto and
' IdLineaLote keep their values between calls so that later lines of a lot can reuse earlier
' values.
Imports Funciones_Comunes
Imports Funciones
Imports Informes
Imports Auxiliares
Imports Google
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' sLote non-empty means the line belongs to a lot whose group and subgroup were saved by an
    ''' earlier call; bInfoProcesos controls whether progress text is added to lstProcesos.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sLote As String, ByVal bInfoProcesos As Boolean)
        Dim sConsulta As String, sCampos As String, sValores As String, iTipoIVA As Integer
        Dim fTipoIva As Single, fTipoRecargo As Single, iIdAlbaranCliente As Long, sCuentaIva As String
        Dim bAlquiler As Boolean, bCompraVenta As Boolean
        Dim oRecord As DataRow
        Dim dttfRec As DataTable, bNo As Boolean, sRefFabricante As String
        Dim fPorcentaje As Single, fCosteRefe As Single, fPrcNeto As Single, fPrecioVenta As Single
        Dim iCdDivisa As Integer, fValorDivisa As Single, sNumAlbaran As String
        If txtNumeroDoc.Text <> "" Then
            sNumAlbaran = txtNumeroDoc.Text
        Else
            sNumAlbaran = objFunciones.UsuarioNum
        End If
        ' In ALTAS mode the composed series/year/number is used only to reject a number already
        ' present in AlbClientes; the line itself is still written under UsuarioNum. bAlquiler is
        ' reused here as the "number exists" flag, and it is reassigned before it is used for
        ' anything else.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then 'Para cuando genero albaranes directamente desde pedidos
            ' Añadimos el Tipo para qué no ponga el Mismo Numero en otras series.
            sNumAlbaran = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            bAlquiler = objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", sNumAlbaran, 1).dsDatos IsNot Nothing
            If bAlquiler Then
                objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            Else
                sNumAlbaran = objFunciones.UsuarioNum
            End If
        End If
        ' Any regime text other than the three cases leaves both rates at zero, and under
        ' "General" the surcharge rate stays zero. With chkMonoIva the VAT type comes from the
        ' customer, otherwise from the article.
        Select Case cboRegiIva.Text
            Case "General"
                If Not chkMonoIva.Checked Then
                    iTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.StrSQL, NumTipoDato.lngNumerico, "")
                Else
                    iTipoIVA = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
                End If
                fTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoIVA, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
            Case "Recargo"
                If Not chkMonoIva.Checked Then
                    iTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.StrSQL, NumTipoDato.lngNumerico, "")
                Else
                    iTipoIVA = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
                End If
                fTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoIVA, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
                fTipoRecargo = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", iTipoIVA, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
            Case "Exento"
                fTipoIva = 0.0
                fTipoRecargo = 0.0
        End Select
        ' Asks for confirmation only when the line is not exempt, the rate came out as zero and
        ' the rate was taken from the article; any answer other than Yes abandons the line before
        ' anything is written.
        If cboRegiIva.Text <> "Exento" And fTipoIva = 0 And Not chkMonoIva.Checked Then
            If objMsgBoxVoz.Show("Este Articulo NO tiene IVA" & vbCrLf & "¿Desea Continuar?", False, True, False, "", "") <> MsgBoxResult.Yes Then Exit Sub
        End If
        ' One counter value serves as the line key, as nIdLineaUpdate, as the default line order
        ' and, for a first lot line, as the lot id.
        iIdAlbaranCliente = objFunciones.Contador("ContadorLineasDocs", "A")
        sCampos = "nIdConAlbCliente"
        sValores = iIdAlbaranCliente
        sCampos &= ",strNumAlbaran" : sValores &= ",'" & TextoSql(sNumAlbaran) & "'"
        sCampos &= ",nNumLineaDocumento" : nIdLineaUpdate = iIdAlbaranCliente
        ' If the focused grid row has an order value, the new line reuses it, so it takes that
        ' row's position. If the value is empty or zero, the line is ordered by its own id.
        If objFunciones.QuitarNuloN(GridDetallesView.GetFocusedRowCellValue(OrderFieldName)) = 0 Then
            sValores &= "," & iIdAlbaranCliente
        Else
            sValores &= "," & GridDetallesView.GetFocusedRowCellValue(OrderFieldName)
        End If
        nPosicionnNumLineaDocumento = GridDetallesView.FocusedRowHandle
        sCampos &= ",strReferencia" : sValores &= ",'" & TextoSql(txtReferencia.Text) & "'"
        sCampos &= ",strRefFabricante"
        sRefFabricante = CStr(objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.StrSQL, NumTipoDato.StrSQL, ""))
        sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(sRefFabricante)) & "'"
        sCampos &= ",strDescripcion" : sValores &= ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        ' A warehouse of 0 and a quantity of 0 are written back into the controls as 1. The
        ' availability, stock and compra-venta steps below therefore use the corrected values too.
        sCampos &= ",numCdAlmacen" : If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        sValores &= "," & slueAlmacen.EditValue
        sCampos &= ",numCantidad" : If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        sValores &= "," & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False)
        sCampos &= ",numPrecio" : sValores &= "," & objFunciones.PuntosXComas(CSng(txtPrecio.EditValue), False)
        ' Articles flagged bNoControlDispo also store the quantity in numDevAlq, and they skip the
        ' Almacen stock update further down.
        If struControlArticulo.bNoControlDispo Then
            sCampos &= ",numDevAlq"
            sValores &= "," & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False)
        End If
        If chkGastosGenerales.Checked Then
            sCampos &= ",numPorDtoGasto1"
            Dim sngGasto1 As Single = objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente", txtCodigo.EditValue, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
            sValores &= "," & objFunciones.PuntosXComas(sngGasto1, False)
            Dim sngGasto2 As Single = objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente", txtCodigo.EditValue, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
            sCampos &= ",numPorDtoGasto2"
            sValores &= "," & objFunciones.PuntosXComas(sngGasto2, False)
        End If
        ' bSinDto zeroes the discount before numDto and numDescuento are built, so neither of
        ' them, nor the net price, carries a discount.
        If struControlArticulo.bSinDto Then txtPorDto.EditValue = CDbl(0)
        sCampos &= ",numDto" : sValores &= "," & objFunciones.PuntosXComas(CSng(txtPorDto.EditValue), False)
        ' numDescuento is the discount amount for one unit, e.g. price 20 at 15% gives 20 * 15 /
        ' 100 = 3; it is not multiplied by the quantity.
        If txtPorDto.EditValue <> 0 Then
            sCampos &= ",numDescuento"
            sValores &= "," & objFunciones.PuntosXComas(CSng(txtPrecio.EditValue * txtPorDto.EditValue / 100), False)
        End If
        ' numTotal is quantity times price before any discount, e.g. 4 units at 20 gives 80.
        sCampos &= ",numTotal" : sValores &= "," & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue * txtPrecio.EditValue), False)
        'Calculamos en Tanto por Ciento de Sobre Coste y Sobre Venta
        fPrecioVenta = objFunciones.RestaTantoporCiento(CSng(txtPrecio.EditValue), CSng(txtPorDto.EditValue))
        fPrecioVenta = objFunciones.Redondear(fPrecioVenta, 2)
        fCosteRefe = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, NumTipoDato.StrSQL, NumTipoDato.lngNumerico, "")
        ' Markup over cost and margin over sale use the rounded net price. With net 25 and cost
        ' 20, markup = (25-20)/20*100 = 25 and margin = (25-20)/25*100 = 20. A zero cost or zero
        ' net price skips the division and leaves that percentage at 0.
        If fCosteRefe > 0 Then fPorcentaje = objFunciones.Redondear(((fPrecioVenta - fCosteRefe) / fCosteRefe) * 100, 2)
        If fPrecioVenta > 0 Then fPrcNeto = objFunciones.Redondear(((fPrecioVenta - fCosteRefe) / fPrecioVenta) * 100, 2)
        sCampos &= ",nTpcSobreCoste" : sValores &= "," & objFunciones.PuntosXComas(fPorcentaje, False)
        sCampos &= ",nTpcSobreVenta" : sValores &= "," & objFunciones.PuntosXComas(fPrcNeto, False)
        sCampos &= ",numPrecioCoste" : sValores &= "," & objFunciones.PuntosXComas(fCosteRefe, False)
        sCampos &= ",numPrecioNeto" : sValores &= "," & objFunciones.PuntosXComas(fPrecioVenta, False)
        iCdDivisa = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, NumTipoDato.StrSQL, NumTipoDato.lngNumerico, "")
        fValorDivisa = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", iCdDivisa, NumTipoDato.lngNumerico, NumTipoDato.lngNumerico, "")
        sCampos &= ",numValorDivisa" : sValores &= "," & objFunciones.PuntosXComas(fValorDivisa, False)
        sCuentaIva = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", iTipoIVA, NumTipoDato.lngNumerico, NumTipoDato.StrSQL, "")
        sCampos &= ",numTipoIVA" : sValores &= "," & objFunciones.PuntosXComas(fTipoIva, False)
        sCampos &= ",numTipoRE" : sValores &= "," & objFunciones.PuntosXComas(fTipoRecargo, False)
        ' Rental days are counted inclusively: start on the 1st and end on the 3rd gives DateDiff
        ' 2 + 1 = 3. The line's own dates are used when dtInicio holds a date; otherwise the
        ' note's start and return dates are used.
        If chkAlquiler.Checked Then
            sCampos &= ",numDiasAlq"
            If Not IsDate(dtInicio.EditValue) Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtInicio.EditValue), CDate(dtFin.EditValue)) + 1
            End If
            sValores &= "," & objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)
            sCampos &= ",numCoeficiente"
            ' When the global setting bNoUsarCoef is on, the coefficient is 1. Otherwise the two
            ' article flags decide: bCoeficientePorUno alone or both flags give 1, bNoAplicarCoef
            ' alone gives the day count, and neither flag uses the coefficient picked in
            ' slueCoeficientes.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                sValores &= ",1"
            Else
                'No aplicar Coeficiente
                If struControlArticulo.bCoeficientePorUno And Not struControlArticulo.bNoAplicarCoef Then
                    sValores &= ",1"
                ElseIf Not struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then
                    sValores &= "," & objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)
                End If
                If struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then sValores &= ",1"
                If Not struControlArticulo.bCoeficientePorUno And Not struControlArticulo.bNoAplicarCoef Then
                    ' A blank coefficient means the day count went past the coefficient table, so
                    ' the user is told and 1 is written into the control and used.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el " &
                                          "cálculo del coeficiente, el programa asignará 1, puede cambiarlo " &
                                          "en la rejilla o generar mas días de coeficientes.",
                                          False, False, False, "", "")
                        slueCoeficientes.Text = 1 : slueCoeficientes.EditValue = 1
                    End If
                    ' A selected coefficient of zero falls back to the largest numCoef in
                    ' Coeficientes.
                    If slueCoeficientes.EditValue <> 0 Then
                        sValores &= "," & objFunciones.PuntosXComas(CSng(slueCoeficientes.Text), False)
                    Else
                        'Coeficiente
                        sConsulta = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        dttfRec = objFunciones.LlenarDataTable(sConsulta)
                        If dttfRec.Rows.Count > 0 Then
                            oRecord = dttfRec.Rows(0)
                            sValores &= "," & objFunciones.PuntosXComas(CSng(oRecord("Coef")), False)
                        End If
                    End If
                End If
            End If
            ' The dates are stored as the first 10 characters of the editor value's text form.
            If IsDate(dtInicio.EditValue) Then
                sCampos &= ",fecFechaInicio" : sValores &= ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFin.EditValue) Then
                sCampos &= ",fecFechaFin" : sValores &= ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If
        End If
        sCampos &= ",strGrupoRef"
        ' Lot component lines take the group and subgroup saved when the lot line was added;
        ' ordinary lines take them from the text boxes.
        If sLote <> "" Then
            sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(sGrupoRef)) & "'"
        Else
            sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(txtGrupoRef.Text)) & "'"
        End If
        sCampos &= ",strSubGrupoRef"
        If sLote <> "" Then
            sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(sSubGrupoRef)) & "'"
        Else
            sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(txtSubGrupoRef.Text)) & "'"
        End If
        ' The line is marked not to print if either its group or its subgroup has the no-print
        ' flag; the subgroup is only consulted when the group flag is off.
        bNo = objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoAlb", "strDescripcion",
                                   slueGrupoRef.Text, NumTipoDato.StrSQL,
                                   NumTipoDato.ByteNumBoll, "")
        If Not bNo Then
            bNo = objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoAlb", "strDescripcion",
                                       slueSubGrupoRef.Text, NumTipoDato.StrSQL,
                                       NumTipoDato.ByteNumBoll, "")
        End If
        If bNo Then
            sCampos &= ",bNoImprimirLinea"
            sValores &= ",1"
        End If
        ' sFormulaDto is consumed once and then cleared, so the next line starts without a
        ' discount formula.
        sCampos &= ",strFormulaDto" : sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(sFormulaDto)) & "'"
        sFormulaDto = ""
        sCampos &= ",bolLote" : sValores &= "," & CInt(chkLote.Checked)
        ' A lot line saves its group and subgroup for the component lines that follow it with
        ' sLote set.
        If chkLote.Checked Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If
        sCampos &= ",strLote" : sValores &= ",'" & TextoSql(objFunciones.QuitarNulo(sLote)) & "'"
        sCampos &= ",nIdLoteCon"
        ' The first lot line sets IdLineaLote to its own id, and later lines keep that value until
        ' other code changes it. A line added while IdLineaLote was never set stores 0 in
        ' nIdLoteCon.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then
                IdLineaLote = iIdAlbaranCliente
            End If
        End If
        sValores &= "," & objFunciones.QuitarNuloN(IdLineaLote)
        sConsulta = "INSERT INTO ConAlbClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sConsulta)
        'Control Disponibilidad
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And
                chkAlquiler.Checked And txtReferencia.Text <> "." Then
            objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc.Text, txtReferencia.Text,
                                                  iIdAlbaranCliente, slueAlmacen.EditValue,
                                                  dtInicio.EditValue, dtFin.EditValue,
                                                  txtCantidad.EditValue, "CREAR", lstProcesos)
        End If
        'Control de Stock
        If Not struControlArticulo.bNoControlDispo And Not objConfiguracion.struConfiGeneral.UtilEan Then
            ' The stock table name is built from the warehouse number (warehouse 1 gives
            ' Almacen1), and the quantity is added to numAlquiladasVen for this reference.
            sConsulta = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False) & ") WHERE IdArticulo='" & TextoSql(txtReferencia.Text) & "'"
            objFunciones.ExecuteSql(sConsulta)
        End If
        ' Prices are recalculated over every line of the note after the insert, so the new line is
        ' included.
        sConsulta = "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & TextoSql(sNumAlbaran) & "'"
        RecalcularPrecios(sConsulta, "strNumAlbaran", "nIdConAlbCliente", sNumAlbaran, "ConAlbClientes",
                          chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        modifiedCells.Clear()
        CalcularPartidasEstadisticas(sNumAlbaran)
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            Dim strInfo As String = "Referencia Añadida DESDE el Albarán Original (MODO EDICIÓN) " &
                        vbCrLf & txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf & "Precio: " &
                         txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", sNumAlbaran, strInfo)
        End If
        ' Articles flagged bolCompraVenta also get an outbound warehouse movement for the line
        ' quantity. When progress is shown, DoEvents lets the list repaint before the movement
        ' runs.
        bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, NumTipoDato.StrSQL, NumTipoDato.ByteNumBoll, "")
        If bCompraVenta Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Actualizando el Almacen de la Referencia" & " " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
            End If
            objFunciones.MoverAlmacenCompraVenta("SALIDA", txtReferencia.Text, slueAlmacen.EditValue, CSng(txtCantidad.EditValue), 0)
        End If
        ' Outside ALTAS mode the note is flagged as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, e.g. it's becomes
    ''' it''s. The description field uses CaracterNoValido instead.
    ''' </summary>
    Private Function TextoSql(ByVal sTexto As String) As String
        Return Replace(sTexto, "'", "''")
    End Function

    ''' <summary>
    ''' Clears the entry controls and resets the struControlArticulo flags that AltasLineasDetalle
    ''' reads (bSinDto, bNoControlDispo and both coefficient flags), so one article's settings do
    ''' not leak into the next line.
    ''' </summary>
    Private Sub BorrarDatos()
        lblUndMedi.Text = "" : chkLote.Checked = False : chkLote.Visible = False
        picImage.Visible = False
        ' With chkMantener checked the group and subgroup selections survive, so consecutive lines
        ' can share them.
        If Not chkMantener.Checked Then
            slueGrupoRef.EditValue = Nothing
            slueSubGrupoRef.EditValue = Nothing
            slueGrupoRef.Text = "" : slueSubGrupoRef.Text = ""
        End If
        PanelGrupos.Visible = False
        txtDescripcion.Text = ""
        lblMinimoCompra.Text = "" : lblMinimoVenta.Text = "" : lblPesoRef.Text = ""
        lblUniCaja.Text = "" : lblInfoDtos.Text = ""
        lblMinimoCompra.Visible = False : lblMinimoVenta.Visible = False
        lblUniCaja.Visible = False : lblPesoRef.Visible = False
        txtImporte.EditValue = CDbl(0)
        txtReferencia.Text = "" : btnOK.Visible = False : GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False : picImage.Visible = False
        struControlArticulo.nBultosPalets = 0 : struControlArticulo.nMinimoCompra = 0
        struControlArticulo.bMinCompra = False : struControlArticulo.nMinimoVenta = 0
        struControlArticulo.bMinVenta = False : struControlArticulo.nStock = 0
        struControlArticulo.numPeso = 0 : struControlArticulo.numUniCaja = 0
        struControlArticulo.nPrecioReal = 0 : struControlArticulo.nDtoReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False : struControlArticulo.bNoControlDispo = False
        struControlArticulo.bSinDto = False
        lblStock.Text = "" : txtPorDto.EditValue = CDbl(0)
        txtCantidad.EditValue = CDbl(0) : txtPrecio.EditValue = CDbl(0)
        ' The availability grid and its notice are only hidden when availability control is
        ' enabled.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            grdDisponibilidad.Visible = False : lblInfoNoControlDisp.Visible = False
        End If
        ' After the fields are cleared, InfoUltimoPrecioDto is called and focus returns to the
        ' reference box for the next entry.
        txtInfoDomicilio.Text = "" : InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub
End Class
