' Handles an edit in one cell of the order-lines grid by checking it, saving it straight to the
' ConPedClientes row, and then updating what depends on it. Steps run in a fixed order: re-entry
' guards, column checks, side effects for each column (rental coefficient, discount ban, stock
' availability, load order), the generic UPDATE, quote-line sync, change tracking, an audit entry,
' and a price and total recalculation. The form-level flags bNoPasar and
' SeleccionMultiple.NoPasarMas make the next call of this handler return early. Because
' SetRowCellValue raises CellValueChanged again, these flags keep a value that was already saved
' from being processed twice. sAntiguoValor is used as the cell's pre-edit value, both to roll
' back and in the audit text.
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.Pdf

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after the grid has taken the new value, so reading the row with GetRowCellValue gives
    ''' the edited value, while e.Value carries the same value in its own type.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim wQuery As String
        Dim strNumero As String
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        Dim dFechaInicio As Date, dFechaFin As Date

        ' Each flag is used once: it is reset on entry, the grid is refocused on nRowMultiple and
        ' the handler stops, so the change that triggered this call is not written to the table.
        If SeleccionMultiple.NoPasarMas = True Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        ' Set by this handler just before its own SetRowCellValue calls (coefficient, rollback of
        ' quantity, amount). The nested event those calls raise ends here instead of running a
        ' second UPDATE.
        If bNoPasar Then
            bNoPasar = False
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' Changes to these columns are never saved.
        If e.Column.FieldName = "sDispo" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub

        ' The order number used to match strNumPedido in every query below. When the document
        ' number box is empty, objFunciones.UsuarioNum is used instead.
        If txtNumeroDoc.Text <> "" Then
            strNumero = txtNumeroDoc.Text
        Else
            strNumero = objFunciones.UsuarioNum
        End If

        ' The group columns save nothing themselves. They copy the shown text into strGrupoRef or
        ' strSubGrupoRef, and the change event raised by that copy is what reaches the save path
        ' below.
        Select Case e.Column.FieldName
            Case "GrupoRef"
                If view.GetFocusedDisplayText <> "" Then view.SetRowCellValue(e.RowHandle, "strGrupoRef", view.GetFocusedDisplayText)
                Exit Sub
            Case "SubGrupoRef"
                If view.GetFocusedDisplayText <> "" Then view.SetRowCellValue(e.RowHandle, "strSubGrupoRef", view.GetFocusedDisplayText)
                Exit Sub
        End Select

        '0 ID RUBRO
        Dim idLinea As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConPedCliente"))
        '2 COEFICIENTE
        Dim nCoeficiente As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        '3 REFERENCIA
        Dim Ref As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia"))
        '4 DESCRIPCION
        Dim Descrip As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strDescripcion"))

        ' A cell that holds no date leaves its variable at Date.MinValue. The range check below
        ' only runs when an end date exists.
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then dFechaInicio = view.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then dFechaFin = view.GetRowCellValue(e.RowHandle, "fecFechaFin")

        Dim nAlmacen As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        Dim numCantidad As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad"))
        Dim numFacturadas As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas"))
        Dim nLeidas As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numLeidas"))

        Dim dPrecio As Double = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numPrecio"))
        Dim sNumPres As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "sNumPresupuesto"))
        Dim nidConpreCliente As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConPreCliente"))
        Dim strLote As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote"))

        ' Read from the table, not the grid, before the UPDATE further down runs, so this is the
        ' stored quantity before the edit. For example, stored 5 and typed 8 gives an increase of
        ' 3 for the availability and load-order steps.
        Dim nCantidadAntigua As Single = objFunciones.Vinculo("ConPedClientes", "numCantidad", "nIdConPedCliente", idLinea)

        'COMPROBAR QUE LA FECHA DE INICIO NO SEA SUPERIOR A FECHA FIN
        If dFechaFin <> Date.MinValue AndAlso dFechaInicio > dFechaFin Then
            ' Returning here skips the generic UPDATE, so the invalid date is never written to the
            ' table.
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin")
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If


        '*************************************************************************************************************
        If e.Column.FieldName = "numDiasAlq" Then
            ' Rental days drive the coefficient. Every branch ends with the line's coefficient
            ' changed in the grid, the table, or both.
            Dim nDias As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numDiasAlq"))

            ' Zero days sets the coefficient to 0 through the grid only. The nested event that
            ' raises saves it through the generic UPDATE.
            If nDias = 0 Then
                view.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                ' With coefficients turned off in the configuration, the line is fixed at 1 and
                ' written directly to the table.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    nCoeficiente = 1
                    wQuery = "UPDATE ConPedClientes SET " & _
                    "numCoeficiente=" & objFunciones.PuntosXComas(nCoeficiente) & _
                    " WHERE strReferencia ='" & objFunciones.CaracterNoValido(Ref) & "' AND nIdConPedCliente=" & idLinea & _
                    " AND strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"
                    objFunciones.ExecuteSql(wQuery)

                    view.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoeficiente)
                Else
                    ' Looks up the coefficient for this exact number of days. A result of 0 means
                    ' no row matched.
                    nCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nDias))
                    'objFunciones.Vinculo(<Tabla para verificar>, <Campo a retornar>, <Condición con la que verificar>, <Valor>, objTipoDatoCampoCondicion)
                    'objTipoDatoCampoCondicion (NumTipoDato.value) = 0 -> NumTipoDato.TipoNumerica,  = 1 -> NumTipoDato.TipoCadena

                    Dim bRefFuncionaPorUno As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", Ref, 1, 3)

                    ' With no matching day, the highest coefficient in the table is used. For
                    ' example, a period longer than any listed day gets the top value.
                    If nCoeficiente = 0 Then
                        wQuery = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"

                        Dim dt As DataTable = objFunciones.LlenarDataTable(wQuery)
                        If dt.Rows.Count > 0 Then
                            Dim dr3 As DataRow = dt.Rows(0)
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", dr3("maxCoef"))
                        End If
                    Else
                        Dim bNoAplicarCoef As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", Ref, 1, 3)

                        ' Set before the grid write in either branch below, so the nested event
                        ' does not save the coefficient that this block already writes with its
                        ' own UPDATE.
                        bNoPasar = True

                        ' For articles marked not to use a coefficient, the day count becomes the
                        ' coefficient: 7 days gives 7. Articles that work per one get 1.
                        If bNoAplicarCoef Then
                            If bRefFuncionaPorUno Then
                                nDias = 1
                            End If
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", nDias)
                            wQuery = "UPDATE ConPedClientes SET " & _
                                       "numCoeficiente=" & objFunciones.PuntosXComas(nDias) & _
                                       " WHERE strReferencia ='" & objFunciones.CaracterNoValido(Ref) & "' AND nIdConPedCliente=" & idLinea & _
                                       " AND strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"
                            objFunciones.ExecuteSql(wQuery)
                        Else
                            ' Otherwise the table coefficient is kept, but it is forced to 1 for
                            ' articles marked bolCoeficientePorUno.
                            If bRefFuncionaPorUno Then
                                nCoeficiente = 1
                            End If
                            wQuery = "UPDATE ConPedClientes SET " & _
                                       "numCoeficiente=" & objFunciones.PuntosXComas(nCoeficiente) & _
                                       " WHERE strReferencia ='" & objFunciones.CaracterNoValido(Ref) & "' AND nIdConPedCliente=" & idLinea & _
                                       " AND strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"
                            objFunciones.ExecuteSql(wQuery)

                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoeficiente)
                        End If
                    End If
                End If
            End If
        End If
        '*************************************************************************************************************


        '*************************************************************************************************************
        If e.Column.FieldName = "numDto" Then
            ' Only positive discounts are checked. When the reset to 0 below raises a nested
            ' event, that event fails this test and saves 0 through the generic UPDATE.
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                'objFunciones.Vinculo(<Tabla para verificar>, <Campo a retornar>, <Condición con la que verificar>, <Valor>, objTipoDatoCampoCondicion)
                'objTipoDatoCampoCondicion (NumTipoDato.value) = 0 -> NumTipoDato.TipoNumerica,  = 1 -> NumTipoDato.TipoCadena
                Dim bNoDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", Ref, 1, 3)

                If bNoDto Then
                    view.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento")

                    Exit Sub
                End If
            End If
        End If

        ' Checks for a changed quantity depend on whether order lines must match their quote
        ' lines.
        If e.Column.FieldName = "numCantidad" Then
            If objConfiguracion.struConfiUsuarios.IgualarPresu = False Then
                ' When ControlModificarLineas refuses the change, the old value is put back with
                ' bNoPasar set, so the rollback is not saved again.
                If Not ControlModificarLineas(e.RowHandle) Then
                    bNoPasar = True
                    view.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                    Exit Sub
                End If
            Else
                ' In quote-matching mode the quantity may not fall below the units already read or
                ' already delivered. Either failure returns before anything is saved.
                If CSng(GridDetallesView.GetRowCellValue(nRow, "numLeidas")) > CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                    objMsgBoxVoz.Show("La Cantidad no Puede ser Inferior a las Leídas")
                    MostrarDetalles()
                    view.FocusedRowHandle = nRowMultiple
                    Exit Sub
                End If
                If CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                    objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Albaranadas")
                    MostrarDetalles()
                    view.FocusedRowHandle = nRowMultiple
                    Exit Sub
                End If

            End If
        End If
        '*************************************************************************************************************

        '*************************************************************************************************************
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then

            ' Availability is rebuilt only when it is enabled in the configuration, the line has a
            ' real reference (not "."), and the order is a rental. Page 6 shows the progress list
            ' that the steps below write to.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And Ref <> "." And chkAlquiler.Checked Then
                NavigationFrameDetalle.SelectedPageIndex = 6
                Me.lstProcesos.Items.Clear()
                Application.DoEvents()

                If e.Column.FieldName = "numCantidad" Then
                    ' Only an increase is tested, and only for the extra units. Stored 5 and new 8
                    ' checks whether 3 more are available for the line's dates and warehouse.
                    If objFunciones.QuitarNuloN(nCantidadAntigua) < objFunciones.QuitarNuloN(e.Value) Then
                        Dim nCantidadPrevia As Single = nCantidadAntigua
                        ' Analizamos la disponibilidad de la Referencia para un incremento de compras porque supone un incremento de necesidades
                        If AnalizarDisponibilidadReferencia(Ref, dFechaInicio, dFechaFin, objFunciones.QuitarNuloN(e.Value) - objFunciones.QuitarNuloN(nCantidadAntigua), nAlmacen, False) = True Then
                            ' A True result combined with the blocking setting rolls the grid back
                            ' to the stored quantity and leaves the table untouched.
                            If objConfiguracion.struConfiGeneral.BloquearPedDispo Then
                                objMsgBoxVoz.Show("ATENCION" & vbNewLine & "No se Puede Aumentar la Cantidad a esta Referencia" & vbNewLine & "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                                view.SetRowCellValue(e.RowHandle, "numCantidad", nCantidadPrevia)
                                NavigationFrameDetalle.SelectedPageIndex = 0
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                'Rehacemos la disponibilidad del Pedido 
                Me.lstProcesos.Items.Add("Creando Disponibilidad de la Referencia " & Ref & " " & Descrip & "...")
                Me.lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()

                Dim dtPres As DataTable
                Dim drPres As DataRow
                Dim wQueryPres As String

                ' The linked quote line's availability is rebuilt both before and after the order
                ' line's own. Each time, this only happens when exactly one quote row matches and
                ' it still has units left to deliver.
                wQueryPres = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes " & _
                    "WHERE strNumPresupuesto = '" & objFunciones.CaracterNoValido(sNumPres) & "' AND nIdConPreCliente=" & nidConpreCliente
                dtPres = objFunciones.LlenarDataTable(wQueryPres)

                If dtPres.Rows.Count = 1 Then
                    drPres = dtPres.Rows(0)
                    ' Pending quote units are numCantidad minus numServidas: 10 quoted with 4
                    ' delivered gives 6.
                    If drPres("numCantidad") - drPres("numServidas") <> 0 Then objDisponibilidad.CrearDisponibilidad("Presupuesto", drPres("strNumPresupuesto"), drPres("strReferencia"), drPres("nIdConPreCliente"), drPres("numCdAlmacen"), drPres("fecFechaInicio"), drPres("fecFechaFin"), drPres("numCantidad") - drPres("numServidas"), "CREAR", lstProcesos)
                End If

                ' The order line's availability uses the edited quantity minus the units already
                ' delivered: 12 ordered with 5 delivered gives 7.
                objDisponibilidad.CrearDisponibilidad("Pedido", strNumero, Ref, idLinea, nAlmacen, dFechaInicio, dFechaFin, (numCantidad - numFacturadas), "MODIFICAR", lstProcesos)

                wQueryPres = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes " & _
                    "WHERE strNumPresupuesto = '" & objFunciones.CaracterNoValido(sNumPres) & "' AND nIdConPreCliente=" & nidConpreCliente
                dtPres = objFunciones.LlenarDataTable(wQueryPres)

                If dtPres.Rows.Count = 1 Then
                    drPres = dtPres.Rows(0)
                    If drPres("numCantidad") - drPres("numServidas") <> 0 Then objDisponibilidad.CrearDisponibilidad("Presupuesto", drPres("strNumPresupuesto"), drPres("strReferencia"), drPres("nIdConPreCliente"), drPres("numCdAlmacen"), drPres("fecFechaInicio"), drPres("fecFechaFin"), drPres("numCantidad") - drPres("numServidas"), "CREAR", lstProcesos)
                End If

            End If


            '*************************************************************************************************************
            If e.Column.FieldName = "numCantidad" Then
                ' The load order is only updated for barcode-managed rentals outside ALTAS mode
                ' and for real references.
                If objConfiguracion.struConfiGeneral.UtilEan And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" And chkAlquiler.Checked And Ref <> "." Then

                    Dim nCantidadPrevia As Single = nCantidadAntigua

                    ' Lines with no stored quantity are skipped, so a first quantity on a line
                    ' leaves the load order unchanged here.
                    If objFunciones.QuitarNuloN(nCantidadAntigua) > 0 Then
                        ' The quantity cannot drop below the units already read. The grid is
                        ' rolled back to the stored value and the save path is skipped.
                        If objFunciones.QuitarNuloN(e.Value) < nLeidas Then
                            objMsgBoxVoz.Show("No Puede poner una Cantidad Inferior a las Leídas.")
                            view.SetRowCellValue(e.RowHandle, "numCantidad", nCantidadPrevia)
                            Exit Sub
                        End If

                        If objFunciones.QuitarNuloN(nCantidadAntigua) > 0 Then
                            Me.lstProcesos.Items.Add("Actualizando Orden de Carga...")
                            Me.lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()

                            ' bolConfirCantLaser chooses between adding or removing the reference
                            ' as a whole and adjusting it per unit.
                            Dim bUnoXCantidad As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", Ref, 1, 3)
                            ' An increase passes only the difference between the new and stored
                            ' quantities to the load order.
                            If objFunciones.QuitarNuloN(e.Value) > objFunciones.QuitarNuloN(nCantidadAntigua) Then
                                If bUnoXCantidad = False Then
                                    'Aquí llamamos a la función que nos va a permitir incorporar la referencia en el pedido a Orden de Carga.
                                    objOrdenCarga.AñadirReferenciaOrdenCarga(Ref, objFunciones.QuitarNuloN(e.Value - nCantidadAntigua), Descrip, txtNumeroDoc.Text, nAlmacen, dFechaInicio, dFechaFin, strLote)
                                Else
                                    'Vamos a Aumentar la referencia
                                    objOrdenCarga.AumentarRefPorCantidadOrdenCarga(Ref, objFunciones.QuitarNuloN(e.Value - nCantidadAntigua), txtNumeroDoc.Text, nAlmacen)
                                End If
                            Else
                                ' nDiferencia is the number of unread units. With 10 stored and 4
                                ' read, that is 6, so lowering to 5 removes 5 units, which is
                                ' within the 6 unread.
                                Dim nDiferencia As Single = objFunciones.QuitarNuloN(nCantidadAntigua) - nLeidas
                                If objFunciones.QuitarNuloN(nCantidadAntigua) - objFunciones.QuitarNuloN(e.Value) <= nDiferencia Then
                                    If bUnoXCantidad = False Then
                                        objOrdenCarga.EliminarReferenciaOrdenCarga(Ref, objFunciones.QuitarNuloN(nCantidadAntigua) - objFunciones.QuitarNuloN(e.Value), strNumero, nAlmacen)
                                    Else
                                        objOrdenCarga.DisminuirRefPorCantidadOrdenCarga(Ref, objFunciones.QuitarNuloN(nCantidadAntigua) - objFunciones.QuitarNuloN(e.Value), txtNumeroDoc.Text, nAlmacen)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            '*************************************************************************************************************
        End If


        ' The UPDATE is built from the column's data type. The column's field name is used as the
        ' table column, and the row is matched on reference, line id and order number.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                wQuery = "UPDATE ConPedClientes SET " & _
                e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & _
                "' WHERE strReferencia ='" & objFunciones.CaracterNoValido(Ref) & "' AND nIdConPedCliente=" & idLinea & _
                " AND strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"
            ' Numbers pass through QuitarNuloN, so a null becomes 0, and then through PuntosXComas
            ' before they are joined into the SQL text.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                wQuery = "UPDATE ConPedClientes SET " & _
                e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value)) & _
                " WHERE strReferencia ='" & objFunciones.CaracterNoValido(Ref) & "' AND nIdConPedCliente=" & idLinea & _
                " AND strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"
            ' CLng turns True into -1 and False into 0.
            Case Type.GetType("System.Boolean")
                wQuery = "UPDATE ConPedClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & objFunciones.CaracterNoValido(Ref) & "' AND nIdConPedCliente=" & idLinea & " AND strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"
        End Select

        ' Runs for every column that reaches this point, including numDiasAlq after its
        ' coefficient update above.
        objFunciones.ExecuteSql(wQuery)

        ' In quote-matching mode the linked quote line is brought in line with the changed order
        ' line.
        If objConfiguracion.struConfiUsuarios.IgualarPresu Then
            IgualarLineaPresupuesto(nidConpreCliente)
        End If

        ' Records each edited cell once, keyed by data-source row so that sorting does not change
        ' the key. Nothing is recorded in CONSULTAS mode.
        If Not CellExists(view.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(view.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If

        Dim strdetalle As String
        strdetalle = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' This second assignment is the text that gets logged. An example is "Cambio de Cantidad 5
        ' por 8", preceded by the reference and its description.
        strdetalle = "Referencia Modificada: " & vbNewLine & Ref & " " & Descrip & vbNewLine & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value

        ' The change is logged under "PEDIDOS VENTAS" against this order number and the current
        ' user.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", strNumero, strdetalle)
        NotificacionesBarra()

        Select Case e.Column.FieldName
            ' Only columns that affect price trigger a recalculation of all lines of the order.
            Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq"
                'Recalculamos el total del Rubro
                wQuery = "SELECT strReferencia, " & _
                "strDescripcion, " & _
                "numCdAlmacen, " & _
                "numImporte, " & _
                "numCantidad, " & _
                "numPrecio, " & _
                "numDto, " & _
                "numCoeficiente, " & _
                "numDiasAlq " & _
                "FROM ConPedClientes " & _
                "WHERE strNumPedido='" & objFunciones.CaracterNoValido(strNumero) & "'"

                RecalcularPrecios(wQuery, "strNumPedido", "nIdConPedCliente", txtNumeroDoc.Text, "ConPedClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

                ' The amount is read back from the table after the recalculation and shown with
                ' bNoPasar set, so putting it in the grid does not cause another save.
                Dim dImporte As Double = objFunciones.Vinculo("ConPedClientes", "numImporte", "nIdConPedCliente", idLinea)

                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numImporte", dImporte)

                MostrarTotales()
        End Select

        Select Case e.Column.FieldName
            ' Dates and quantity can change availability and the load order, so the detail lines
            ' are reloaded.
            Case "fecFechaInicio", "fecFechaFin", "numCantidad"
                MostrarDetalles()
        End Select

        ' In ALTAS mode the modified mark stays as it is. The navigation frame always returns to
        ' its first page.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True
        NavigationFrameDetalle.SelectedPageIndex = 0
    End Sub

End Class
