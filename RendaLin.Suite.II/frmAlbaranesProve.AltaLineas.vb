' Saves one detail line of a supplier delivery note into ConAlbProveedores, building the column
' list and value list in parallel from the form's entry controls, then recalculates the note's
' prices and statistics and can create availability and stock-entry records. CargarComposicionLote
' expands a lot by loading each of its component rows from Lotes into those same controls and
' calling AltasLineasDetalle once per row. The two share the form fields sGrupoRef, sSubGrupoRef,
' sFormulaDto and IdLineaLote. BorrarDatos resets the entry area and the struControlArticulo flags
' that AltasLineasDetalle reads, so the next line starts clean. HistoricoAlmacen shows a
' reference's stock for one warehouse.
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes every line value from the form controls rather than from parameters. A non-empty sLote
    ''' means the call comes from lot expansion, so group values come from fields instead of text
    ''' boxes. bInfoProcesos only decides whether progress is shown in lstProcesos. Each column
    ''' added to strSql must be matched by exactly one value added to strCodigo, in the same order.
    ''' </summary>
    Public Sub AltasLineasDetalle(sLote As String, bInfoProcesos As Boolean)
        Dim RsTemp As DataTable
        Dim SqlQ As String
        Dim SqlV As String
        Dim nBase As Single
        Dim nValor As Single
        Dim nCoef As Integer
        Dim vCoef As Single
        Dim strSql As String
        Dim strCodigo As String
        Dim sCtaVentas As String
        Dim sAlbaran As String

        ' A note without a number yet falls back to objFunciones.UsuarioNum as its key.
        If txtNumeroDoc.Text <> "" Then
            sAlbaran = txtNumeroDoc.Text
        Else
            sAlbaran = objFunciones.UsuarioNum
        End If

        'Si estamos en ALTA, componemos el numDoc y verificamos que no exista
        'Si existe pedimos que hay un albarán con ese numero de documento, introduzca otro
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            ' The composed number is used only for the duplicate check in AlbProveedores. A hit
            ' resets the number field and leaves without inserting anything. Otherwise the line is
            ' stored under UsuarioNum.
            sAlbaran = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            Dim arrResultado As Funciones.struDatos = objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", sAlbaran, 1)
            If arrResultado.dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            Else
                sAlbaran = objFunciones.UsuarioNum
            End If
        End If

        ' nCoef is a VAT type code, taken from the article or, with chkMonoIva checked, from the
        ' supplier. nBase gets its percentage, and nValor the surcharge only under "Recargo".
        ' "Exento" and any other text leave both at 0.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    nCoef = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1)
                Else
                    nCoef = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, 0)
                End If
                nBase = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCoef, 0)
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nCoef = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1)
                Else
                    nCoef = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, 0)
                End If
                nBase = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCoef, 0)
                nValor = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCoef, 0)
            Case "Exento"
                nBase = 0
                nValor = 0
        End Select

        Dim nNumLinea As Long
        ' One counter value serves as both the row id and the line number. It is also kept in
        ' nIdLineaUpdate.
        nNumLinea = objFunciones.Contador("ContadorLineasDocs", "A")
        strSql = "nIdConAlbProve"
        strCodigo = nNumLinea

        strSql = strSql & ",strNumAlbaran"
        ' Single quotes are doubled so the text stays inside its SQL literal.
        strCodigo = strCodigo & ",'" & Replace(sAlbaran, "'", "''") & "'"
        strSql = strSql & ",nNumLineaDocumento"
        strCodigo = strCodigo & "," & nNumLinea

        Dim sRefProve As String
        nIdLineaUpdate = nNumLinea
        strSql = strSql & ",strReferencia"
        strCodigo = strCodigo & ",'" & Replace(txtReferencia.Text, "'", "''") & "'"
        strSql = strSql & ",strRefFabricante"
        sRefProve = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, 1, 1)

        strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(sRefProve), "'", "''") & "'"

        strSql = strSql & ",strDescripcion"
        strCodigo = strCodigo & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        strSql = strSql & ",numCdAlmacen"
        ' A zero warehouse or quantity is replaced by 1 in the control itself, so the availability
        ' and stock steps below see the same value that was inserted.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        strCodigo = strCodigo & "," & slueAlmacen.EditValue

        strSql = strSql & ",numCantidad"
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtCantidad.EditValue)

        strSql = strSql & ",numCoste"
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtPrecio.EditValue)

        ' Articles flagged bNoControlDispo also copy the quantity into numDevAlq.
        If struControlArticulo.bNoControlDispo = True Then
            strSql = strSql & ",numDevAlq"
            strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtCantidad.EditValue)
        End If

        ' The discount is zeroed before it is written, so numDto is 0 and numDescuento is omitted
        ' for such articles.
        If struControlArticulo.bSinDto = True Then
            txtPorDto.EditValue = 0.0
        End If

        strSql = strSql & ",numDto"
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtPorDto.EditValue)

        ' Per-unit discount amount, written only when there is a discount. Example: price 20 at
        ' 15% gives 3.
        If txtPorDto.EditValue <> 0 Then
            strSql = strSql & ",numDescuento"
            strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100)
        End If

        ' Gross total with no discount applied. Example: 4 units at 20 gives 80.
        strSql = strSql & ",numTotal"
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue)

        Dim nImpte As Single
        nImpte = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        nImpte = objFunciones.Redondear(nImpte, 2)

        Dim nCoefDivisa As Integer
        Dim vCoefDivisa As Single
        ' The currency value is found through the article's currency code.
        nCoefDivisa = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, 1)
        vCoefDivisa = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nCoefDivisa, 0)
        strSql = strSql & ",numValorDivisa"
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(vCoefDivisa)

        sCtaVentas = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", sCtaVentas, 0, 1)

        strSql = strSql & ",numTipoIVA"
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(nBase)

        strSql = strSql & ",numTipoRE"
        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(nValor)

        ' Rental days are counted inclusively: a first day of the 1st and last day of the 5th
        ' gives DateDiff 4 + 1 = 5. Line dates are used when dtInicio holds a date, otherwise the
        ' header dates.
        If chkAlquiler.Checked = True Then
            strSql = strSql & ",numDiasAlq"

            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If

            strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)

            ' Coefficient choice: 1 when configuration disables coefficients. Otherwise 1 with
            ' bCoeficientePorUno only, the day count with bNoAplicarCoef only, and 1 with both.
            ' With neither, the selected coefficient is used, or the table's highest numCoef when
            ' its value is 0.
            strSql = strSql & ",numCoeficiente"
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strCodigo = strCodigo & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    strCodigo = strCodigo & ",1"
                Else
                    If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)
                    End If
                End If
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    strCodigo = strCodigo & ",1"
                End If

                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty selector means no coefficient exists for that many days. The user
                    ' is warned and 1 is used.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    If slueCoeficientes.EditValue <> 0 Then
                        strCodigo = strCodigo & "," & objFunciones.PuntosXComas(slueCoeficientes.Text)
                    Else
                        SqlV = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        RsTemp = objFunciones.LlenarDataTable(SqlV)
                        If RsTemp.Rows.Count > 0 Then
                            With RsTemp.Rows(0)
                                strCodigo = strCodigo & "," & objFunciones.PuntosXComas(.Item("Coef"))
                            End With
                        End If
                    End If
                End If
            End If

            ' A date is written only when its control holds one, as the first 10 characters of its
            ' text form.
            If IsDate(dtInicio.EditValue) Then
                strSql = strSql & ",fecFechaInicio"
                strCodigo = strCodigo & ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFin.EditValue) Then
                strSql = strSql & ",fecFechaFin"
                strCodigo = strCodigo & ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If

        End If

        'bloque de los grupos de referencia
        strSql = strSql & ",strGrupoRef"
        ' During lot expansion the group comes from sGrupoRef, which CargarComposicionLote sets
        ' per component.
        If sLote <> "" Then
            strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        Else
            strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        End If

        strSql = strSql & ",strSubGrupoRef"
        If sLote <> "" Then
            strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        Else
            strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"
        End If
        'fin de los grupos de ref
        strSql = strSql & ",strFormulaDto"
        ' The discount formula is consumed here and cleared, so the next line does not inherit it.
        strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"
        sFormulaDto = ""

        strSql = strSql & ",bolLote"
        ' CLng(True) is -1 in Visual Basic, so bolLote is stored as -1 or 0.
        strCodigo = strCodigo & "," & CLng(chkLote.Checked)

        ' A checked lot line saves its group and subgroup into the fields that component lines
        ' fall back to.
        If chkLote.Checked = True Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If

        strSql = strSql & ",strLote"
        strCodigo = strCodigo & ",'" & Replace(objFunciones.QuitarNulo(sLote), "'", "''") & "'"

        strSql = strSql & ",nIdLoteCon"
        ' The first lot line with no pending id takes its own id. Every later insert writes that
        ' id into nIdLoteCon until IdLineaLote is reset to 0, which CargarComposicionLote does
        ' after its loop.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then
                IdLineaLote = nNumLinea
            End If
        End If

        strCodigo = strCodigo & "," & objFunciones.QuitarNuloN(IdLineaLote)

        SqlQ = "INSERT INTO ConAlbProveedores (" & strSql & ") VALUES (" & strCodigo & ")"
        objFunciones.ExecuteSql(SqlQ)

        ' Availability is booked only when that control is enabled, the line is a rental and the
        ' reference is not ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            objDisponibilidad.CrearDisponibilidad("AlbaránCompra", txtNumeroDoc.Text, txtReferencia.Text, nNumLinea, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", lstProcesos)
        End If

        ' Once the line exists, all lines of the same note are repriced, pending grid edits are
        ' discarded and the statistical entries are recalculated.
        SqlQ = "SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(sAlbaran, "'", "''") & "'"
        RecalcularPrecios(SqlQ, "strNumAlbaran", "nIdConAlbProve", sAlbaran, "ConAlbProveedores", chkAlquiler.EditValue, "numCoste")
        modifiedCells.Clear()
        CalcularPartidasEstadisticas(sAlbaran)

        ' In edit mode the added reference, price and discount are logged as an incident against
        ' the note.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", sAlbaran, "Referencia Añadida DESDE el Albarán Original (MODO EDICIÓN) " & vbNewLine & txtReferencia.Text & " " & txtDescripcion.Text & vbNewLine & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue)
        End If

        Dim bCompraVenta As Boolean
        ' Articles flagged bolCompraVenta get a stock ENTRADA of the line quantity into the line's
        ' warehouse. DoEvents lets the progress list repaint first.
        bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, 1, 3)

        If bCompraVenta = True Then
            If bInfoProcesos = True Then
                lstProcesos.Items.Add("Actualizando el Almacen de la Referencia " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
            End If
            objFunciones.MoverAlmacenCompraVenta("ENTRADA", txtReferencia.Text, slueAlmacen.EditValue, txtCantidad.EditValue)
        End If

    End Sub

    ''' <summary>
    ''' Clears the entry area for the next line. Group selectors survive when chkMantener is
    ''' checked. Resetting every struControlArticulo flag matters because AltasLineasDetalle reads
    ''' bSinDto, bNoControlDispo and the coefficient flags. The method ends by refreshing last-price
    ''' information and returning focus to the reference.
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

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
            grdDisponibilidad.Visible = False
            lblInfoNoControlDisp.Visible = False
        End If

        txtInfoDomicilio.Text = ""

        InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Adds one line per Lotes row, in nNumLineaDocumento order. Each row's quantity is scaled by
    ''' nCanti, so a component of 2 in 3 lots gives 6. The price is the lot row's cost, with
    ''' discount and amount reset to 0.
    ''' </summary>
    Private Sub CargarComposicionLote(sLote As String, nCanti As Single, bSoloOrdenCarga As Boolean, bInfoProcesos As Boolean)
        Dim SqlQ As String
        Dim RsTemp As DataTable
        Dim Rs As DataRow
        Dim bPreLote As Boolean
        Dim sLoteBk As String

        bPreLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, 1, 3)
        sLoteBk = sLote
        ' Unchecking the lot box keeps component lines from taking over IdLineaLote or overwriting
        ' the saved group fields.
        chkLote.EditValue = 0

        SqlQ = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        RsTemp = objFunciones.LlenarDataTable(SqlQ)
        For Each Rs In RsTemp.Rows
            txtReferencia.Text = Rs("strReferencia")
            ' The description, warehouse, quantity and price assigned after this call replace
            ' whatever it put in those controls, so the lot row's values are the ones inserted.
            InformacionRef(Rs("strReferencia"), True)
            txtDescripcion.Text = Rs("strDescripcion")
            slueAlmacen.EditValue = Rs("numCdAlmacen")

            txtCantidad.EditValue = Rs("numCantidad") * nCanti
            txtPrecio.EditValue = Rs("numCoste")
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0


            ' A component without its own group takes the one in the text box.
            If objFunciones.QuitarNulo(Rs("strGrupoRef")) <> "" Then
                sGrupoRef = Rs("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If
            If objFunciones.QuitarNulo(Rs("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = Rs("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If

            AltasLineasDetalle(sLote, bInfoProcesos)

        Next
        ' Ends the lot, so later lines no longer point to its first line.
        IdLineaLote = 0
    End Sub

    ''' <summary>
    ''' Per-warehouse table: warehouse 3 reads Almacen3 filtered by numIdAlmacen=3. A zero warehouse
    ''' or empty reference does nothing. With no row only the label shows 0, and
    ''' struControlArticulo.nStock keeps its previous value.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)
        If nAlma = 0 Or sRef = "" Then Exit Sub
        Dim SqlQ As String
        Dim RsTemp As DataTable
        Dim Rs As DataRow

        SqlQ = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        RsTemp = objFunciones.LlenarDataTable(SqlQ)

        If RsTemp.Rows.Count > 0 Then
            Rs = RsTemp.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(Rs("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            lblStock.Text = "STOCK: 0"
        End If
    End Sub


End Class
