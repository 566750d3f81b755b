' Adds one line to the customer quote in ConPreClientes, or a set of lines from a lot's
' composition, using the values typed in the line-entry editors. AltasLineasDetalle looks up IVA,
' cost and currency data, builds a matching column list and value list, inserts the row, then
' recalculates prices and statistics for the whole document. CargarComposicionLote reads the
' component rows of a lot, loads each one into the editors and calls AltasLineasDetalle once per
' row. The lot state is shared through the fields sGrupoRef, sSubGrupoRef and IdLineaLote.
' BorrarDatos resets the editors and struControlArticulo so the next article starts from defaults.
Imports Funciones.clsFunciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each column name appended to sSql is paired with a value appended to valores in the same
    ''' order. A non-empty sLote means the call comes from lot expansion, so the group and subgroup
    ''' come from the fields sGrupoRef and sSubGrupoRef instead of the text boxes.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sLote As String, bInfoProcesos As Boolean)
        Dim dbImportePRecio As Single
        Dim numTipoIVA As Single
        Dim numTipoRE As Single
        Dim iTipoGeneral As Integer
        Dim sCtaVentas As String
        Dim sSql As String

        Dim sNumDoc As String
        ' The number in txtNumeroDoc is used when it is filled; otherwise the line is stored under
        ' objFunciones.UsuarioNum.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        ' In ALTAS mode the composed series/year/number is used only for the duplicate check
        ' against PreClientes. A clash aborts with the number editor reset and focused. Otherwise
        ' the line is stored under UsuarioNum, not under the composed number.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sNumDoc = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
            If objFunciones.ConsultarRegistroNew("PreClientes", "strNumPresupuesto", sNumDoc, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Return
            Else
                sNumDoc = objFunciones.UsuarioNum
            End If
        End If

        'INFORMACION IVA
        Select Case cboRegiIva.Text
            ' For General and Recargo, the IVA type code comes from the article, or from the
            ' client when chkMonoIva is checked. Its percentages are then read from TiposIva. Any
            ' regime text not listed leaves both rates and iTipoGeneral at 0.
            Case "General"
                If chkMonoIva.Checked = False Then
                    iTipoGeneral = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1, 0, "")
                Else
                    iTipoGeneral = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
                End If
                numTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoGeneral, 0, 0, "")
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    iTipoGeneral = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1, 0, "")
                Else
                    iTipoGeneral = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
                End If
                numTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoGeneral, 0, 0, "")
                numTipoRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", iTipoGeneral, 0, 0, "")

            Case "Exento"
                numTipoIVA = 0
                numTipoRE = 0
        End Select

        ' A zero IVA rate under a taxed regime with per-article IVA asks for confirmation. Only a
        ' Yes answer lets the insert go ahead.
        If cboRegiIva.Text <> "Exento" And numTipoIVA = 0 And chkMonoIva.Checked = False Then
            If objMsgBoxVoz.Show("Este Articulo NO tiene IVA", False, True, False, "¿Desea Continuar?", "") = MsgBoxResult.Yes Then
            Else
                Return
            End If
        End If

        Dim nIdConPreCliente As Long
        ' The new line id is taken from the ContadorLineasDocs counter. It is also kept in
        ' nIdLineaUpdate so later code can find the inserted row.
        nIdConPreCliente = objFunciones.Contador("ContadorLineasDocs", "A")
        sSql = "nIdConPreCliente"
        Dim valores As String = nIdConPreCliente

        nIdLineaUpdate = nIdConPreCliente

        sSql = sSql & ",strNumPresupuesto"
        ' Single quotes are doubled so the text stays inside its SQL literal; the same pattern is
        ' used for the other text columns.
        valores = valores & ",'" & Replace(sNumDoc, "'", "''") & "'"

        sSql = sSql & ",nNumLineaDocumento"
        ' When the first row is focused, or the grid has no rows, nNumLineaDocumento keeps the
        ' value it had before this call.
        If gridDetallesView.FocusedRowHandle > 0 Then
            ' FocusedRowHandle is zero-based, so a focused handle of 2 gives line number 3.
            nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        End If
        ' When bIntrRefPosicion is set, the line takes the focused position; otherwise the new
        ' line id itself is written as its line number.
        If bIntrRefPosicion Then
            valores = valores & "," & nNumLineaDocumento
        Else
            valores = valores & "," & nIdConPreCliente
        End If
        ' The raw focused handle is saved, including 0 or negative values, for code that
        ' repositions the line afterwards.
        nPosicionnNumLineaDocumento = gridDetallesView.FocusedRowHandle

        sSql = sSql & ",strReferencia"
        valores = valores & ",'" & Replace(txtReferencia.Text, "'", "''") & "'"

        sSql = sSql & ",strRefFabricante"
        Dim sRefFabricante As String = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, 1, 1, "")
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sRefFabricante), "'", "''") & "'"

        sSql = sSql & ",strDescripcion"
        ' The description is passed through CaracterNoValido rather than the quote doubling used
        ' elsewhere.
        valores = valores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        sSql = sSql & ",numCdAlmacen"
        ' A warehouse of 0 is replaced by 1 and written back to the editor, so the availability
        ' call below sees the same value.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        valores = valores & "," & slueAlmacen.EditValue

        sSql = sSql & ",numCantidad"
        ' A zero quantity becomes 1 before it is stored, so numTotal is computed with 1 as well.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        valores = valores & "," & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False)

        sSql = sSql & ",numPrecio"
        valores = valores & "," & objFunciones.PuntosXComas(CSng(txtPrecio.EditValue), False)

        ' Both client percentages are added only when chkGastosGenerales is checked. Otherwise
        ' neither column appears in the INSERT and the table defaults apply.
        If chkGastosGenerales.Checked = True Then
            sSql = sSql & ",numPorDtoGasto1"
            Dim numPorDtoGasto1 As Single = objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
            valores = valores & "," & objFunciones.PuntosXComas(numPorDtoGasto1, False)
            Dim numPorDtoGasto2 As Single = objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
            sSql = sSql & ",numPorDtoGasto2"
            valores = valores & "," & objFunciones.PuntosXComas(numPorDtoGasto2, False)
        End If


        ' Articles flagged bSinDto always get a 0 discount, whatever was typed.
        If struControlArticulo.bSinDto = True Then txtPorDto.EditValue = 0.0#
        sSql = sSql & ",numDto"
        valores = valores & "," & objFunciones.PuntosXComas(CSng(txtPorDto.EditValue), False)

        ' numDescuento is the per-unit discount amount: a price of 50 with 10% gives 5. It is
        ' written only when the discount is not zero.
        If txtPorDto.EditValue <> 0 Then
            sSql = sSql & ",numDescuento"
            valores = valores & "," & objFunciones.PuntosXComas(CSng(txtPrecio.EditValue * txtPorDto.EditValue / 100), False)
        End If

        sSql = sSql & ",numTotal"
        ' numTotal is the gross amount before discount: a quantity of 4 at 50 gives 200.
        valores = valores & "," & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue * txtPrecio.EditValue), False)

        '===============================================================================
        ' CALCULAR PORCENTAJE SOBRE COSTE Y SOBRE VENTA
        '===============================================================================
        dbImportePRecio = objFunciones.RestaTantoporCiento(CSng(txtPrecio.EditValue), CSng(txtPorDto.EditValue))
        ' The net price after the discount is rounded to 2 decimals. It drives both margins and
        ' numPrecioNeto.
        dbImportePRecio = objFunciones.Redondear(dbImportePRecio, 2)
        Dim dbPrecioCoste As Single = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, 1, 0, "")
        Dim dbPorcSobreCoste As Single
        Dim dbPorcSobreVenta As Single
        ' Margin over cost = (net − cost) / cost × 100 and margin over sale = (net − cost) / net ×
        ' 100. A net of 60 and a cost of 40 give 50 and 33.33. A zero divisor leaves that margin
        ' at 0, and a zero cost makes the sale margin 100.
        If dbPrecioCoste > 0 Then
            dbPorcSobreCoste = objFunciones.Redondear(((dbImportePRecio - dbPrecioCoste) / dbPrecioCoste * 100), 2)
        End If
        If dbImportePRecio > 0 Then
            dbPorcSobreVenta = objFunciones.Redondear(((dbImportePRecio - dbPrecioCoste) / dbImportePRecio * 100), 2)
        End If

        sSql = sSql & ",nTpcSobreCoste"
        valores = valores & "," & objFunciones.PuntosXComas(dbPorcSobreCoste, False)

        sSql = sSql & ",nTpcSobreVenta"
        valores = valores & "," & objFunciones.PuntosXComas(dbPorcSobreVenta, False)
        '===============================================================================

        sSql = sSql & ",numPrecioCoste"
        valores = valores & "," & objFunciones.PuntosXComas(dbPrecioCoste, False)

        sSql = sSql & ",numPrecioNeto"
        valores = valores & "," & objFunciones.PuntosXComas(dbImportePRecio, False)

        Dim iNumCdDivisa As Integer
        ' The currency value is found through the article's currency code in Divisas.
        iNumCdDivisa = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, 1, 0, "")
        Dim dbValorDivisa As Single
        dbValorDivisa = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", iNumCdDivisa, 0, 0, "")

        sSql = sSql & ",numValorDivisa"
        valores = valores & "," & objFunciones.PuntosXComas(dbValorDivisa, False)

        sCtaVentas = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", iTipoGeneral, 0, 1, "")

        sSql = sSql & ",numTipoIVA"
        valores = valores & "," & objFunciones.PuntosXComas(numTipoIVA, False)
        sSql = sSql & ",numTipoRE"
        valores = valores & "," & objFunciones.PuntosXComas(numTipoRE, False)

        If chkAlquiler.Checked = True Then

            sSql = sSql & ",numDiasAlq"
            ' Rental days are counted inclusively: from the 1st to the 3rd gives 2 + 1 = 3. The
            ' header dates dtFechaInicio/dtFechaDevol are used when dtInicio holds no date.
            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtInicio.EditValue), CDate(dtFin.EditValue)) + 1
            End If
            valores = valores & "," & objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)

            ' The coefficient is 1 when the general configuration disables coefficients, or when
            ' bCoeficientePorUno is set. With only bNoAplicarCoef set, the day count is stored.
            ' With neither flag set, the value comes from slueCoeficientes.
            sSql = sSql & ",numCoeficiente"
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                valores = valores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    valores = valores & ",1"
                Else
                    If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                        valores = valores & "," & objFunciones.PuntosXComas(CSng(txtDiasAlq.EditValue), False)
                    End If
                End If

                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    valores = valores & ",1"
                End If


                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty coefficient selection means the day count is beyond the generated
                    ' coefficient table, so 1 is assigned after warning the user.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    If slueCoeficientes.EditValue <> 0 Then
                        valores = valores & "," & objFunciones.PuntosXComas(CSng(slueCoeficientes.Text), False)
                    Else
                        ' A zero coefficient falls back to the largest numCoef in Coeficientes.
                        Dim sSqlCoef As String = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        Dim Tab As DataTable = objFunciones.LlenarDataTable(sSqlCoef)
                        If Tab.Rows.Count > 0 Then
                            Dim row1 As DataRow = Tab.Rows(0)
                            valores = valores & "," & objFunciones.PuntosXComas(CSng(row1("Coef")), False)
                        End If
                    End If
                End If
            End If

            ' Each rental date is written only when it is a valid date, using the first 10
            ' characters of its string form.
            If IsDate(dtInicio.EditValue) Then
                sSql = sSql & ",fecFechaInicio"
                valores = valores & ",'" & Strings.Left(CStr(dtInicio.EditValue), 10) & "'"
            End If

            If IsDate(dtFin.EditValue) Then
                sSql = sSql & ",fecFechaFin"
                valores = valores & ",'" & Strings.Left(CStr(dtFin.EditValue), 10) & "'"
            End If
        End If

        sSql = sSql & ",strGrupoRef"
        ' During lot expansion these fields hold the group chosen by CargarComposicionLote for the
        ' current component row.
        If sLote <> "" Then
            valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        Else
            valores = valores & ",'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        End If

        sSql = sSql & ",strSubGrupoRef"
        If sLote <> "" Then
            valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        Else
            valores = valores & ",'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"
        End If

        'Saber si No imprimir el Grupo de la Linea 
        Dim bNoImpri As Boolean
        ' The group is looked up by its description first. The subgroup is checked only when the
        ' group is not flagged, and either flag marks the line as not printed.
        bNoImpri = objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoPre", "strDescripcion", slueGrupoRef.Text, 1, 3, "")
        If Not bNoImpri Then
            bNoImpri = objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoPre", "strDescripcion", slueSubGrupoRef.Text, 1, 3, "")
        End If

        If bNoImpri Then
            sSql = sSql & ",bNoImprimirLinea"
            valores = valores & ",1"
        End If

        sSql = sSql & ",strFormulaDto"
        ' sFormulaDto applies to this one line only, so it is cleared once it has been written.
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"
        sFormulaDto = ""

        sSql = sSql & ",bolLote"
        ' CLng(True) is -1 in Visual Basic, so bolLote is stored as -1 or 0.
        valores = valores & "," & CLng(chkLote.Checked)

        ' When the line is itself a lot, its group and subgroup are kept in the shared fields.
        If chkLote.Checked = True Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If

        sSql = sSql & ",strLote"
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sLote), "'", "''") & "'"

        sSql = sSql & ",nIdLoteCon"
        ' The first lot line uses its own id as IdLineaLote. Component lines added afterwards by
        ' CargarComposicionLote keep that id until it is reset to 0 after the loop.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then
                IdLineaLote = nIdConPreCliente
            End If
        End If
        valores = valores & "," & objFunciones.QuitarNuloN(IdLineaLote)

        ' The column list and value list must stay the same length and order, or the INSERT fails
        ' or stores values in the wrong columns.
        sSql = "INSERT INTO ConPreClientes (" & sSql & ") VALUES (" & valores & ")"
        objFunciones.ExecuteSql(sSql)

        'Si es Alquiler crear disponibilidad 
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumDoc, txtReferencia.Text, _
                                                  nIdConPreCliente, CInt(slueAlmacen.EditValue), CDate(dtInicio.EditValue), CDate(dtFin.EditValue), _
                                                  CSng(txtCantidad.EditValue), "CREAR", lstProcesos)
        End If

        ' Prices are recalculated over every line of the document, not only the new one. Pending
        ' cell edits are then discarded, and statistics are rebuilt from the updated rows.
        sSql = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'"
        RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", sNumDoc, "ConPreClientes", CBool(chkAlquiler.EditValue), "numPrecio", chkGastosGenerales.Checked)
        modifiedCells.Clear()
        CalcularPartidasEstadisticas(sNumDoc)

        'Para la version Editar
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            Dim sTexto As String
            sTexto = "Referencia Añadida DESDE el Presupuesto Original (MODO EDICIÓN) " & vbNewLine & txtReferencia.Text & " " & txtDescripcion.Text & vbNewLine & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sNumDoc, sTexto)
        End If
        bCrearVersion = True

        ' Outside ALTAS mode the quote is marked as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

    End Sub

    ''' <summary>
    ''' Resets the line editors and every struControlArticulo flag that AltasLineasDetalle reads,
    ''' such as bSinDto and the coefficient flags, so a previous article's settings do not carry
    ''' over. Group and subgroup are kept when chkMantener is checked. It ends by refreshing the
    ''' last price/discount info and focusing the reference.
    ''' </summary>
    Private Sub BorrarDatos()

        lblUndMedi.Text = ""
        chkLote.Checked = False
        chkLote.Visible = False
        picImage.Visible = False

        If chkMantener.Checked = False Then slueGrupoRef.EditValue = Nothing
        If chkMantener.Checked = False Then slueSubGrupoRef.EditValue = Nothing
        If chkMantener.Checked = False Then slueGrupoRef.Text = ""
        If chkMantener.Checked = False Then slueSubGrupoRef.Text = ""

        PanelGrupos.Visible = False
        txtDescripcion.Text = ""
        lblMinimoCompra.Text = "" : lblMinimoVenta.Text = ""
        lblPesoRef.Text = "" : lblUniCaja.Text = ""
        lblInfoDtos.Text = ""
        lblMinimoCompra.Visible = False : lblMinimoVenta.Visible = False
        lblUniCaja.Visible = False : lblPesoRef.Visible = False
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

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            grdDisponibilidad.Visible = False
            lblInfoNoControlDisp.Visible = False
        End If
        txtInfoDomicilio.Text = ""


        InfoUltimoPrecioDto()
        txtReferencia.Focus()

    End Sub

    ''' <summary>
    ''' The component rows of lot sLote are inserted in nNumLineaDocumento order, with each quantity
    ''' multiplied by nCanti: a row quantity of 2 with nCanti 3 gives 6.
    ''' </summary>
    Private Sub CargarComposicionLote(sLote As String, nCanti As Single, bSoloOrdenCarga As Boolean, bInfoProcesos As Boolean)
        Dim sSql As String
        Dim Tabla As DataTable
        Dim Row As DataRow
        Dim bNoIncluirPrecio As Boolean

        ' When the article's bIncluirPreLote flag is set, component prices are stored as 0.
        bNoIncluirPrecio = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, 1, 3, "")

        Dim sLote_nNumLineaDocumento As String = sLote

        ' Components are not lot lines themselves, but they still inherit IdLineaLote from the lot
        ' line.
        chkLote.EditValue = 0
        sSql = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        Tabla = objFunciones.LlenarDataTable(sSql)

        For Each Row In Tabla.Rows
            txtReferencia.Text = Row("strReferencia")
            ' The row's description, warehouse, quantity and price are assigned after
            ' InformacionRef, so they take the place of any values it puts in those controls.
            InformacionRef(Row("strReferencia"), True)
            txtDescripcion.Text = Row("strDescripcion")
            slueAlmacen.EditValue = Row("numCdAlmacen")
            txtCantidad.EditValue = Row("numCantidad") * nCanti
            txtPrecio.EditValue = Row("numPrecio")
            If bNoIncluirPrecio Then txtPrecio.EditValue = 0.0#
            txtPorDto.EditValue = 0.0#
            txtImporte.EditValue = 0.0#

            ' An empty group or subgroup on the component row falls back to the one currently in
            ' the text box.
            If objFunciones.QuitarNulo(Row("strGrupoRef")) <> "" Then
                sGrupoRef = Row("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If
            If objFunciones.QuitarNulo(Row("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = Row("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If

            AltasLineasDetalle(sLote, bInfoProcesos)

        Next Row

        ' Resetting IdLineaLote here makes the next lot line start a new lot id; this also happens
        ' when the lot has no rows.
        IdLineaLote = 0

    End Sub

End Class
