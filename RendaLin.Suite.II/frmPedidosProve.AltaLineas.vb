' Builds one detail line of a supplier purchase order from the form's entry controls and inserts
' it into ConPedProveedores, then recalculates prices and statistics for the whole order.
' AltasLineasDetalle performs the insert. CargarComposicionLote expands a lot into its component
' references: it fills the entry controls from each Lotes row and calls AltasLineasDetalle with
' the lot code. BorrarDatos resets the controls and struControlArticulo between entries, and
' HistoricoAlmacen loads one reference's stock. Form-level state carries from one call to the
' next: IdLineaLote, sFormulaDto, sGrupoRef and sSubGrupoRef are set by one line and read or
' cleared by a later one.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Linq
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ALTAS DE LINEAS DE DETALLE"

    ''' <summary>
    ''' Builds two parallel strings: a column list and a value list, appended in the same order so
    ''' each column lines up with its value by position. A non-empty sLote marks the line as a lot
    ''' component, so its group values come from sGrupoRef and sSubGrupoRef rather than the text
    ''' boxes.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sLote As String, ByVal bInfoProcesos As Boolean)
        Dim nPercent As Single, nRePercent As Single
        Dim sCtaVentas As String
        Dim strSql As String, strCampos As String, strValores As String
        Dim n As Integer
        Dim nTotDto As Single, nPreDto As Single
        Dim nDiv As Integer
        Dim nValDiv As Single
        Dim strRefProve As String

        Dim sNumDocumento As String, nIdContador As Long

        ' The line's document number is txtNumeroDoc when it has text, otherwise
        ' objFunciones.UsuarioNum.
        If txtNumeroDoc.Text <> "" Then
            sNumDocumento = txtNumeroDoc.Text
        Else
            sNumDocumento = objFunciones.UsuarioNum
        End If
        ' In ALTAS mode the series, year and number are composed and checked against
        ' PedProveedores. If that number already exists, nothing is inserted and the number field
        ' is reset to 0 for re-entry. If it is free, the line is still stored under UsuarioNum,
        ' not under the composed number.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sNumDocumento = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", sNumDocumento, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            Else
                sNumDocumento = objFunciones.UsuarioNum
            End If
        End If

        ' General reads the VAT type from the article, or from the supplier when chkMonoIva is
        ' checked. Recargo also reads the surcharge percentage for that type, and Exento zeroes
        ' both. Any other text leaves both percentages at 0.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    n = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1, 0, "")
                Else
                    n = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, 0, 0, "")
                End If
                nPercent = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", n, 0, 0, "")

            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    n = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1, 0, "")
                Else
                    n = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, 0, 0, "")
                End If
                nPercent = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", n, 0, 0, "")
                nRePercent = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", n, 0, 0, "")

            Case "Exento"
                nPercent = 0
                nRePercent = 0
        End Select

        ' The counter value serves as both nIdConPedProve and nNumLineaDocumento. It is also kept
        ' in nIdLineaUpdate, together with the focused grid row, so later code can locate the new
        ' line.
        nIdContador = objFunciones.Contador("ContadorLineasDocs", "A") ' Sustituiremos el Identity por un contador

        strCampos = "nIdConPedProve"
        strValores = nIdContador

        strCampos += ",strNumPedido"
        ' Single quotes are doubled so the text stays inside its SQL literal; the other text
        ' fields below follow the same pattern.
        strValores += ",'" & Replace(sNumDocumento, "'", "''") & "'"

        strCampos += ",nNumLineaDocumento"
        strValores += "," & nIdContador
        nIdLineaUpdate = nIdContador
        nPosicionnNumLineaDocumento = GridDetallesView.FocusedRowHandle


        strCampos += ",strReferencia"
        strValores += ",'" & Replace(txtReferencia.Text, "'", "''") & "'"

        strCampos += ",strRefFabricante"
        strRefProve = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, 1, 1, "")
        strValores += ",'" & Replace(objFunciones.QuitarNulo(strRefProve), "'", "''") & "'"

        strCampos += ",strDescripcion"
        strValores += ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        strCampos += ",numCdAlmacen"
        ' A zero warehouse becomes 1 and a zero quantity becomes 1. Both are written back into the
        ' controls, so the screen shows the values that were stored.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        strValores += "," & slueAlmacen.EditValue

        strCampos += ",numCantidad"
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        strValores += "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        strCampos += ",numCoste"
        strValores += "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        ' Articles flagged bSinDto get their discount forced to 0 before it is written.
        If struControlArticulo.bSinDto = True Then txtPorDto.EditValue = 0.0
        strCampos += ",numDto"
        strValores += "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)

        ' numDescuento is the per-unit discount amount and is only written when there is a
        ' discount, e.g. price 20 at 15% gives 3. numTotal is quantity times price before
        ' discount, e.g. 4 × 20 = 80.
        If txtPorDto.EditValue <> 0 Then
            strCampos += ",numDescuento"
            strValores += "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        strCampos += ",numTotal"
        strValores += "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        nTotDto = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        nTotDto = objFunciones.Redondear(nTotDto, 2)

        ' The exchange value comes from the currency assigned to the article.
        nDiv = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, 1, 0, "")
        nValDiv = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nDiv, 0, 0, "")

        strCampos += ",numValorDivisa"
        strValores += "," & objFunciones.PuntosXComas(nValDiv, False)

        sCtaVentas = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", sCtaVentas, 0, 1, "")

        ' numTipoIVA and numTipoRE store percentages, not the VAT type code n.
        strCampos += ",numTipoIVA"
        strValores += "," & objFunciones.PuntosXComas(nPercent, False)

        strCampos += ",numTipoRE"
        strValores += "," & objFunciones.PuntosXComas(nRePercent, False)

        ' Rental days count both ends, e.g. start on the 1st and end on the 3rd gives DateDiff 2 +
        ' 1 = 3. When dtInicio holds no date, the header dates dtFechaInicio and dtFechaDevol are
        ' used instead.
        If chkAlquiler.Checked = True Then
            strCampos += ",numDiasAlq"
            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If
            strValores += "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            strCampos += ",numCoeficiente"
            ' The coefficient is 1 when the configuration disables coefficients, or when the
            ' article has bCoeficientePorUno. When only bNoAplicarCoef is set, the rental days are
            ' used. With neither flag set, the selected coefficient is used.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strValores += "," & "1"

            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    strValores += "," & "1"
                End If

                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    strValores += "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If

                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    strValores += "," & "1"
                End If

                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty coefficient selection means the day count exceeds the coefficient
                    ' table; the user is warned and 1 is assigned.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    ' A zero coefficient value falls back to the largest numCoef in the
                    ' Coeficientes table.
                    If slueCoeficientes.EditValue <> 0 Then
                        strValores += "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    Else
                        'En ocasiones el coeficiente tiene un campo vacio, en este caso cogemos el mayor de la tabla de coeficientes
                        Dim sConsProv As String = "SELECT MAX(numCoef) AS Coef FROM Coeficientes", dtCoef As DataTable
                        dtCoef = objFunciones.LlenarDataTable(sConsProv)
                        If dtCoef.Rows.Count > 0 Then
                            With dtCoef.Rows(0)
                                strValores += "," & objFunciones.PuntosXComas(.Item("Coef"), False)
                            End With
                        End If
                    End If
                End If

            End If

            ' Dates are written as the first 10 characters of the editor value's text.
            If IsDate(dtInicio.EditValue) = True Then
                strCampos += ",fecFechaInicio"
                strValores += ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFin.EditValue) = True Then
                strCampos += ",fecFechaFin"
                strValores += ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If

        End If

        strCampos += ",strGrupoRef"
        If sLote = "" Then
            strValores += ",'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        Else
            strValores += ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        End If

        strCampos += ",strSubGrupoRef"
        If sLote = "" Then
            strValores += ",'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"
        Else
            strValores += ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        End If

        ' sFormulaDto is used for this one line and then cleared, so it does not carry over onto
        ' the next line.
        strCampos += ",strFormulaDto"
        strValores += ",'" & Replace(objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"
        sFormulaDto = ""

        strCampos += ",bolLote"
        ' CLng of a checked Boolean gives -1 in VB, so bolLote stores -1 or 0.
        strValores += "," & CLng(chkLote.Checked)

        ' When this line is a lot header, its group values are saved for the component lines that
        ' CargarComposicionLote inserts after it.
        If chkLote.Checked = True Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If

        strCampos += ",strLote"
        strValores += ",'" & Replace(objFunciones.QuitarNulo(sLote), "'", "''") & "'"
        strCampos += ",nIdLoteCon"
        ' The first lot line inserted while IdLineaLote is 0 uses its own counter as the lot id.
        ' Later component lines reuse that value, so all of them share one nIdLoteCon.
        ' CargarComposicionLote resets the id to 0 when it finishes.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then
                IdLineaLote = nIdContador
            End If
        End If
        strValores += "," & objFunciones.QuitarNuloN(IdLineaLote)

        strSql = "INSERT INTO ConPedProveedores (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSql)
        ' An availability record is created only when availability control is on, the line is a
        ' rental and the reference is not ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc.Text, txtReferencia.Text, nIdContador, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", Me.lstProcesos)
        End If

        ' After the insert, prices are recalculated across every line of the same order, not only
        ' the new one.
        strSql = "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & Replace(sNumDocumento, "'", "''") & "'"
        RecalcularPrecios(strSql, "strNumPedido", "nIdConPedProve", sNumDocumento, "ConPedProveedores", chkAlquiler.EditValue, "numCoste", False)

        modifiedCells.Clear()
        CalcularPartidasEstadisticas(sNumDocumento)
        ' In EDITAR mode the added reference, price and discount are logged as a change incident
        ' against the order.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", sNumDocumento, "Referencia Añadida DESDE el Pedido Original (MODO EDICIÓN) " & vbCrLf & "" & txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue)
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Resets the entry controls and the per-article flags in struControlArticulo so that they do
    ''' not carry over into the next reference. Group selections are kept when chkMantener is
    ''' checked. Focus ends on txtReferencia, ready for the next entry.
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
        struControlArticulo.bNoAplicarCoef = Nothing
        struControlArticulo.bCoeficientePorUno = Nothing
        struControlArticulo.bNoControlDispo = Nothing
        struControlArticulo.bSinDto = Nothing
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
    ''' Inserts one order line per Lotes row for the lot, in nNumLineaDocumento order. Each
    ''' component quantity is scaled by nCanti, e.g. component quantity 2 with nCanti 3 gives 6.
    ''' </summary>
    Private Sub CargarComposicionLote(ByVal sLote As String, ByVal nCanti As Single, ByVal bSoloOrdenCarga As Boolean, ByVal bInfoProcesos As Boolean)
        Dim rsLote As DataTable, strSql As String
        Dim drLote As DataRow
        Dim sLoteRef As String
        Dim bIncluirPreLote As Boolean = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, 1, 3, "")

        sLoteRef = sLote

        ' Clearing chkLote keeps each component from acting as a new lot header, so IdLineaLote
        ' keeps the header's id for every component.
        chkLote.EditValue = 0
        strSql = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        rsLote = objFunciones.LlenarDataTable(strSql)

        For Each drLote In rsLote.Rows
            txtReferencia.Text = drLote("strReferencia")
            ' The lot row's values are assigned after InformacionRef, so they take precedence over
            ' anything that call puts in these controls. The discount is zeroed for every
            ' component.
            InformacionRef(drLote("strReferencia"), True)
            txtDescripcion.Text = drLote("strDescripcion")
            slueAlmacen.EditValue = drLote("numCdAlmacen")
            txtCantidad.EditValue = drLote("numCantidad") * nCanti
            txtPrecio.EditValue = drLote("numCoste")
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0
            ' A component without its own group takes the group currently shown on the form.
            If objFunciones.QuitarNulo(drLote("strGrupoRef")) <> "" Then sGrupoRef = drLote("strGrupoRef") Else sGrupoRef = txtGrupoRef.Text
            If objFunciones.QuitarNulo(drLote("strSubGrupoRef")) <> "" Then sSubGrupoRef = drLote("strSubGrupoRef") Else sSubGrupoRef = txtSubGrupoRef.Text
            AltasLineasDetalle(sLote, bInfoProcesos)
        Next
        ' Resetting the id lets the next lot start a new nIdLoteCon group.
        IdLineaLote = 0

    End Sub
    ''' <summary>
    ''' Each warehouse has its own table named from its number, e.g. warehouse 2 queries Almacen2
    ''' with numIdAlmacen=2. A zero warehouse or empty reference exits and leaves the label and
    ''' nStock untouched. When no row matches, the label shows 0 but nStock keeps its previous
    ''' value.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)

        Dim rsReferencia As DataTable, rs As DataRow
        Dim strSql As String

        If nAlma = 0 Or sRef = "" Then Exit Sub
        strSql = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        rsReferencia = objFunciones.LlenarDataTable(strSql)
        If rsReferencia.Rows.Count > 0 Then
            rs = rsReferencia.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(rs("numStock"))

            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            lblStock.Text = "STOCK: " & "0"
        End If


    End Sub

End Class
