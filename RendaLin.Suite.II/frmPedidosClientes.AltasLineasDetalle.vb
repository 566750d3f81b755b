' Adds one detail line to a customer order and resets the entry panel for the next one.
' AltasLineasDetalle reads the entry controls and resolves the VAT rate, discount, cost margins,
' currency value, rental days and coefficient, and batch grouping. It builds a column list and a
' value list side by side, inserts them into ConPedClientes, and then calls RecalcularPrecios and
' CalcularPartidasEstadisticas for the order. It also logs the change and can mirror the line into
' a linked budget. Form fields such as sGrupoRef, sSubGrupoRef, sFormulaDto and IdLineaLote carry
' state from one call to the next. BorrarDatos clears the controls and struControlArticulo between
' lines, and EscaparComillas prepares text for SQL literals.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports Informes
Imports Funciones
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmPedidosClientes
    Inherits XtraForm

    'Detalle
    Public Sub AltasLineasDetalle(ByVal sLote As String, ByVal bInfoProcesos As Boolean)
        Dim strSQL As String
        Dim strCampos, strValores As String
        Dim idLineaPed As Long
        ' TipoIva and TipoRec start at 0, so a VAT regime text other than the three handled cases
        ' stores 0% VAT and 0% surcharge, with numIvas also 0.
        Dim TipoIva As Single
        Dim TipoRec As Single
        Dim numDivisa As Integer
        Dim valorDivisa As Single
        Dim numIvas As Integer
        Dim CuentaVtaIva As String
        Dim numGastos1, numGastos2 As Single
        Dim NumPed As String
        Dim strReferenciaProve As String
        Dim DtoPrecioNeto As Single
        Dim PorSobreCoste, PorSobreVenta As Single
        Dim PrecioCoste As Single


        ' When no document number is shown, the line is keyed to objFunciones.UsuarioNum.
        If txtNumeroDoc.Text <> "" Then
            NumPed = txtNumeroDoc.Text
        Else
            NumPed = objFunciones.UsuarioNum
        End If

        'Obtener verdadero NumPed si estamos en ALTAS (si no es el que toque)
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            ' In ALTAS mode the composed series/year/number is looked up in PedClientes. If that
            ' number exists, the number field is re-enabled and set to 0, and nothing is inserted.
            ' Otherwise NumPed goes back to UsuarioNum, so the lines are stored under that value
            ' and not under the composed number.
            NumPed = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If Not objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", NumPed, 1).dsDatos Is Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            Else
                'Si el N° Pedido Obtenido por el Componer Doc no existe, se usa el número del usuario
                NumPed = objFunciones.UsuarioNum
            End If
        End If

        ' The VAT code comes from the article, or from the customer when chkMonoIva is checked.
        ' The rate is then read from TiposIva, and the Recargo regime also reads the equivalence
        ' surcharge rate for the same code.
        Select Case cboRegiIva.Text
            Case "General"
                'Compruebo si se ha mirado mano a mano el resecto de guardar esta linea
                If chkMonoIva.Checked = False Then
                    numIvas = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1, 0, "")
                Else
                    numIvas = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
                End If
                TipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numIvas, 0, 0, "")
            Case "Recargo"
                'Compruebo si se ha mirado mano a mano el resecto de guardar esta linea
                If chkMonoIva.Checked = False Then
                    numIvas = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, 1, 0, "")
                Else
                    numIvas = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
                End If
                TipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", numIvas, 0, 0, "")
                TipoRec = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", numIvas, 0, 0, "")
            Case "Exento"
                TipoIva = 0
                TipoRec = 0
        End Select

        'Comprobamos si el artículo (IVA del artículo o del cliente) tiene iva, en caso de que no se lo preguntamos al usaurio y 
        'si no lo quiea estonces no le permitimos que haga el alta, sino pues no.
        If cboRegiIva.Text <> "Exento" And TipoIva = 0 And chkMonoIva.Checked = False Then
            ' This prompt is reached only for a non-exempt regime whose article rate came out 0.
            ' Any answer but Yes leaves before a line counter value is taken.
            Dim result As MsgBoxResult
            result = objMsgBoxVoz.Show("Este Articulo NO tiene IVA", False, True, False, "¿Desea Continuar?", "")
            If result <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' One counter value serves as both the key nIdConPedCliente and the line number
        ' nNumLineaDocumento. It is also kept in nIdLineaUpdate, and the focused grid row handle
        ' is saved beside it.
        idLineaPed = objFunciones.Contador("ContadorLineasDocs", "A")

        ' strCampos and strValores must grow in lockstep, one value for each column in the same
        ' order. The optional columns (expenses, numDescuento, rental fields, bNoImprimirLinea)
        ' are always added in pairs for this reason.
        strCampos = "nIdConPedCliente"
        strValores = CStr(idLineaPed)

        strCampos = strCampos & ",strNumPedido"
        strValores = strValores & ",'" & EscaparComillas(NumPed) & "'"

        strCampos = strCampos & ",nNumLineaDocumento"
        strValores = strValores & "," & CStr(idLineaPed)
        nPosicionnNumLineaDocumento = GridDetallesView.FocusedRowHandle
        nIdLineaUpdate = idLineaPed

        strCampos = strCampos & ",strReferencia"
        strValores = strValores & ",'" & EscaparComillas(txtReferencia.Text) & "'"

        strCampos = strCampos & ",strRefFabricante"
        strReferenciaProve = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, 1, 1, "")
        strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(strReferenciaProve)) & "'"

        strCampos = strCampos & ",strDescripcion"
        ' The description goes through CaracterNoValido instead of EscaparComillas, unlike the
        ' other text columns.
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        'Meto un 1 en el almacen si la linea no tuviera almacen (ese 1 se use para los servicios que no controlan Almacen)
        strCampos = strCampos & ",numCdAlmacen"
        ' A warehouse of 0 is replaced by 1 on the control itself, so the form also shows 1
        ' afterwards.
        If Me.slueAlmacen.EditValue = 0 Then Me.slueAlmacen.EditValue = 1
        strValores = strValores & "," & Me.slueAlmacen.EditValue

        strCampos = strCampos & ",numCantidad"
        ' A zero quantity becomes 1 before both numCantidad and numTotal are built. For example,
        ' quantity 0 at price 25 stores quantity 1 and total 25.
        If Me.txtCantidad.EditValue = 0 Then Me.txtCantidad.EditValue = 1
        strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtCantidad.EditValue, False)

        strCampos = strCampos & ",numPrecio"
        strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtPrecio.EditValue, False)

        'Gastos Generales
        If chkGastosGenerales.Checked Then
            ' Both general-expense percentages come from the customer record, and only when the
            ' checkbox is ticked. Otherwise neither column is sent.
            strCampos = strCampos & ",numPorDtoGasto1"
            numGastos1 = objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
            strValores = strValores & "," & objFunciones.PuntosXComas(numGastos1, False)

            numGastos2 = objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente", txtCodigo.EditValue, 0, 0, "")
            strCampos = strCampos & ",numPorDtoGasto2"
            strValores = strValores & "," & objFunciones.PuntosXComas(numGastos2, False)
        End If

        'Si el artículo tiene No Aplicar Descuento ponemos el % dto a cero ==> 08/03/2016
        If struControlArticulo.bSinDto Then Me.txtPorDto.EditValue = 0.0

        strCampos = strCampos & ",numDto"
        strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtPorDto.EditValue, False)

        ' numDescuento is the discount on one unit, not on the line. For example, price 80 at 10%
        ' gives 8. The column is omitted when the percentage is 0.
        If Me.txtPorDto.EditValue <> 0 Then
            strCampos = strCampos & ",numDescuento"
            strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtPrecio.EditValue * Me.txtPorDto.EditValue / 100, False)
        End If

        ' numTotal is quantity × price before the discount, so 3 units at 80 with 10% discount
        ' still store 240.
        strCampos = strCampos & ",numTotal"
        strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtCantidad.EditValue * Me.txtPrecio.EditValue, False)

        'Calculamos lo de las partidas estadisticas SOBRE COSTE, SOBRE VENTA, PRECIO COSTE, IMPORTE REAL
        DtoPrecioNeto = objFunciones.RestaTantoporCiento(Me.txtPrecio.EditValue, Me.txtPorDto.EditValue)
        ' The net price is the price less the discount percentage, rounded to 2 decimals. The
        ' markup on cost is (net − cost)/cost×100 and the margin on sale is (net − cost)/net×100.
        ' Each margin stays 0 when its divisor is not positive. Example: price 100, 10% discount
        ' and cost 60 give net 90, markup 50.00 and margin 33.33.
        DtoPrecioNeto = objFunciones.Redondear(DtoPrecioNeto, 2)
        PrecioCoste = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", Me.txtReferencia.Text, 1, 0, "")
        If PrecioCoste > 0 Then PorSobreCoste = objFunciones.Redondear(((DtoPrecioNeto - PrecioCoste) / PrecioCoste) * 100, 2)
        If DtoPrecioNeto > 0 Then PorSobreVenta = objFunciones.Redondear(((DtoPrecioNeto - PrecioCoste) / DtoPrecioNeto) * 100, 2)

        strCampos = strCampos & ",nTpcSobreCoste"
        strValores = strValores & "," & objFunciones.PuntosXComas(PorSobreCoste, False)
        strCampos = strCampos & ",nTpcSobreVenta"
        strValores = strValores & "," & objFunciones.PuntosXComas(PorSobreVenta, False)
        strCampos = strCampos & ",numPrecioCoste"
        strValores = strValores & "," & objFunciones.PuntosXComas(PrecioCoste, False)
        strCampos = strCampos & ",numPrecioNeto"
        strValores = strValores & "," & objFunciones.PuntosXComas(DtoPrecioNeto, False)

        'Divisa
        numDivisa = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, 1, 0, "")
        ' The currency value is found through the article's currency code, in two lookups.
        valorDivisa = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", numDivisa, 0, 0, "")

        strCampos = strCampos & ",numValorDivisa"
        strValores = strValores & "," & objFunciones.PuntosXComas(valorDivisa, False)

        'Cuenta de ventas del tipo de IVA
        CuentaVtaIva = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", numIvas, 0, 1, "")

        ' The VAT and surcharge rates resolved above are stored as percentages.
        strCampos = strCampos & ",numTipoIVA"
        strValores = strValores & "," & objFunciones.PuntosXComas(TipoIva, False)

        strCampos = strCampos & ",numTipoRE"
        strValores = strValores & "," & objFunciones.PuntosXComas(TipoRec, False)

        'Alquiler
        If Me.chkAlquiler.Checked Then
            ' Rental days are counted inclusively. They use dtInicio/dtFin when dtInicio holds a
            ' date, and the dtFechaInicio/dtFechaDevol pair otherwise. A 1st-to-5th rental gives 4
            ' + 1 = 5 days.
            strCampos = strCampos & ",numDiasAlq"
            'Si el textbox se mete a mano tb lo cogemos
            If Not IsDate(Me.dtInicio.EditValue) Then
                Me.txtDiasAlq.EditValue = DateDiff(DateInterval.Day, Me.dtFechaInicio.EditValue, Me.dtFechaDevol.EditValue) + 1
            Else
                Me.txtDiasAlq.EditValue = DateDiff(DateInterval.Day, Me.dtInicio.EditValue, Me.dtFin.EditValue) + 1
            End If
            strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtDiasAlq.EditValue, False)

            'FUNCIONES DE LO DE NO PONER EL COEFICIENTE
            strCampos = strCampos & ",numCoeficiente"
            ' The coefficient is chosen in this order. The global bNoUsarCoef setting forces 1.
            ' For the article flags, bCoeficientePorUno alone gives 1, bNoAplicarCoef alone stores
            ' the day count, and both together give 1. With neither flag, the coefficient combo's
            ' value is used.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                strValores = strValores & "," & "1"
            Else
                If struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef = False Then
                    strValores = strValores & "," & "1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef Then
                    strValores = strValores & "," & objFunciones.PuntosXComas(Me.txtDiasAlq.EditValue, False)
                End If
                If struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then strValores = strValores & "," & "1"
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty coefficient combo means the day count is beyond the defined
                    ' coefficients. The user is told, and 1 is put in the combo and used.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    If slueCoeficientes.EditValue <> 0 Then
                        strValores = strValores & "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    Else
                        'Esto es un apaño por si se mete algun día (que creo que no) a mano el numero de días
                        strSQL = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        ' When the combo's EditValue is 0, the largest numCoef in Coeficientes is
                        ' used instead.
                        Dim DtCoef As DataTable
                        DtCoef = objFunciones.LlenarDataTable(strSQL)
                        If DtCoef.Rows.Count > 0 Then
                            Dim drCoef As DataRow
                            drCoef = DtCoef.Rows(0)

                            'coeficiente
                            strValores = strValores & "," & objFunciones.PuntosXComas(drCoef("Coef"), False)
                        End If
                    End If
                End If
                'FIN FUNCIONES DE LO DE NO PONER EL COEFICIENTE
            End If
            'FECHAS DE INICIO Y FIN DEL ALQUILER
            If IsDate(dtInicio.EditValue) Then
                ' Each date is stored as the first ten characters of the value's current-culture
                ' text. For a dd/MM/yyyy style culture, that is the date without the time.
                strCampos = strCampos & ",fecFechaInicio"
                strValores = strValores & ",'" & Strings.Left(CStr(dtInicio.EditValue), 10) & "'"
            End If

            If IsDate(dtFin.EditValue) Then
                strCampos = strCampos & ",fecFechaFin"
                strValores = strValores & ",'" & Strings.Left(CStr(dtFin.EditValue), 10) & "'"
            End If
        End If

        ' When a batch name is passed, the group and subgroup come from sGrupoRef/sSubGrupoRef.
        ' Those were saved when a line was added with chkLote checked. Without a batch name, the
        ' text boxes are used.
        strCampos = strCampos & ",strGrupoRef"
        If sLote <> "" Then
            strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(sGrupoRef)) & "'"
        Else
            strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(txtGrupoRef.Text)) & "'"
        End If

        strCampos = strCampos & ",strSubGrupoRef"
        If sLote <> "" Then
            strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(sSubGrupoRef)) & "'"
        Else
            strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(txtSubGrupoRef.Text)) & "'"
        End If

        Dim bNoImprimirLinea As Boolean
        ' The subgroup flag is checked only when the group flag is false. bNoImprimirLinea is
        ' written only when true, so otherwise the column is left out of the INSERT.
        bNoImprimirLinea = objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoPed", "strDescripcion", slueGrupoRef.Text, 1, 3, "")
        If bNoImprimirLinea = False Then bNoImprimirLinea = objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoPed", "strDescripcion", slueSubGrupoRef.Text, 1, 3, "")
        If bNoImprimirLinea Then
            strCampos = strCampos & ",bNoImprimirLinea"
            strValores = strValores & ",1"
        End If

        ' sFormulaDto is used once and then cleared, so a later line without a new formula stores
        ' an empty string.
        strCampos = strCampos & ",strFormulaDto"
        strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(sFormulaDto)) & "'"
        sFormulaDto = ""

        ' CLng(True) is -1, so bolLote is stored as -1 when checked and 0 when not.
        strCampos = strCampos & ",bolLote"
        'bolLote = -1 entonces se ha marcado el check
        strValores = strValores & "," & CLng(chkLote.Checked)

        ' The current group and subgroup are remembered for later lines of the same batch, which
        ' read them when sLote is not empty.
        If chkLote.Checked Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If
        strCampos = strCampos & ",strLote"
        strValores = strValores & ",'" & EscaparComillas(objFunciones.QuitarNulo(sLote)) & "'"

        ' The first line added with chkLote checked while IdLineaLote is 0 sets it to its own id.
        ' Later lines reuse that id as long as it stays non-zero. Every line stores the current
        ' IdLineaLote, even when chkLote is unchecked, and BorrarDatos does not reset it.
        strCampos = strCampos & ",nIdLoteCon"
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then IdLineaLote = idLineaPed
        End If
        strValores = strValores & "," & objFunciones.QuitarNuloN(IdLineaLote)

        ' The INSERT puts the accumulated columns and values together in one statement.
        strSQL = "INSERT INTO ConPedClientes (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSQL)

        'Control de Disponiblidad
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc.Text, txtReferencia.Text, idLineaPed, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", lstProcesos)

        'PARTIDA PRESUPUESTARIA : Programación Orden de Carga
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' In EDITAR mode with UtilEan on, the line is passed to objOrdenCarga. The progress
            ' entry is optional, and DoEvents lets the list repaint before the call.
            If objConfiguracion.struConfiGeneral.UtilEan Then
                If bInfoProcesos Then
                    lstProcesos.Items.Add("Actualizando Orden de Carga de la Referencia " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                    Application.DoEvents()
                End If
                objOrdenCarga.AñadirReferenciaOrdenCarga(txtReferencia.Text, txtCantidad.EditValue, txtDescripcion.Text, txtNumeroDoc.Text, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, sLote)
            End If
        End If

        ' After the insert, the query for every line of the order goes to RecalcularPrecios, and
        ' modifiedCells is cleared once that returns.
        strSQL = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & EscaparComillas(NumPed) & "'"
        RecalcularPrecios(strSQL, "strNumPedido", "nIdConPedCliente", NumPed, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        modifiedCells.Clear()
        'PARTIDAS ESTADISTICAS
        CalcularPartidasEstadisticas(NumPed)

        'Control de cambios si se ha dado de alta o eliminado una linea
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' Lines added while editing an existing order are recorded as a change with their
            ' reference, price and discount.
            Dim strIncidencia As String
            strIncidencia = "Referencia Añadida DESDE el Pedido Original (MODO EDICIÓN) " & vbCrLf & _
                            txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf & "Precio: " & _
                            Me.txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", NumPed, strIncidencia)
        End If

        'IGUALAR PRESUPUESTO:
        If objConfiguracion.struConfiUsuarios.IgualarPresu And CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Igualando la Referencia " & txtReferencia.Text & " " & txtDescripcion.Text & " en el Presupuesto...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
            End If
            Dim dtPresu As DataTable
            Dim drPresu As DataRow
            ' Only non-empty budget numbers linked to this order count here, and with none nothing
            ' is mirrored. With exactly one, that number is used. With several,
            ' frmSelecPresuPedido is shown, and InsertarLineaPresupuesto is then called with
            ' whatever sNumPresuIgualar holds after the dialog closes.
            strSQL = "SELECT DISTINCT sNumPresupuesto FROM ConPedClientes WHERE strNumPedido='" & EscaparComillas(txtNumeroDoc.Text) & "' AND ConPedClientes.sNumPresupuesto <> ''"
            dtPresu = objFunciones.LlenarDataTable(strSQL)
            If dtPresu.Rows.Count > 0 Then
                drPresu = dtPresu.Rows(0)
                If dtPresu.Rows.Count = 1 Then
                    sNumPresuIgualar = drPresu("sNumPresupuesto")
                    InsertarLineaPresupuesto(txtNumeroDoc.Text, idLineaPed, sNumPresuIgualar, chkAlquiler.Checked)
                Else 'Si un pedido tiene más de un presupuesto
                    Dim oFrmModSelecPresuPedido As New frmSelecPresuPedido
                    oFrmModSelecPresuPedido.sNumPedido = txtNumeroDoc.Text
                    oFrmModSelecPresuPedido.ShowDialog()
                    InsertarLineaPresupuesto(txtNumeroDoc.Text, idLineaPed, sNumPresuIgualar, chkAlquiler.Checked)
                End If
            End If
        End If
        ' Any mode other than ALTAS marks the document as modified after a line is added.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

    End Sub

    ''' <summary>
    ''' Clears the entry panel after a line. When chkMantener is checked, the group and subgroup
    ''' selections are kept, so a run of lines can share them.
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
        'Inicializar Datos del Control de Articulo
        struControlArticulo.nBultosPalets = 0.0
        ' These struControlArticulo fields, including bSinDto and both coefficient flags, are read
        ' by AltasLineasDetalle. Zeroing them here stops one article's limits and flags from
        ' applying to the next line.
        struControlArticulo.nMinimoCompra = 0.0
        struControlArticulo.bMinCompra = False
        struControlArticulo.nMinimoVenta = 0.0
        struControlArticulo.bMinVenta = False
        struControlArticulo.nStock = 0.0
        struControlArticulo.numPeso = 0.0
        struControlArticulo.numUniCaja = 0.0
        struControlArticulo.nPrecioReal = 0.0
        struControlArticulo.nDtoReal = 0.0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bolNoAplicarCoef = False
        struControlArticulo.bSinDto = False
        lblStock.Text = ""

        ' Price, quantity and discount are set to 0, which AltasLineasDetalle turns into a
        ' quantity of 1 if the line is saved unchanged.
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        ' The availability grid and its note are hidden only when availability control is
        ' configured on.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            grdDisponibilidad.Visible = False
            lblInfoNoControlDisp.Visible = False
        End If
        txtInfoDomicilio.Text = ""

        ' InfoUltimoPrecioDto runs with the reference already cleared, and focus then returns to
        ' the reference box for the next entry.
        InfoUltimoPrecioDto()
        txtReferencia.Focus()

    End Sub

    ''' <summary>
    ''' Returns "" for Nothing and doubles each single quote so the value can sit inside a quoted
    ''' SQL literal. For example, D'Or becomes D''Or.
    ''' </summary>
    Private Function EscaparComillas(ByVal sValor As String) As String
        If sValor Is Nothing Then Return ""
        Return sValor.Replace("'", "''")
    End Function

End Class
