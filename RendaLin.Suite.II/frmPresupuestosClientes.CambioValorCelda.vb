' Handles an edit to a cell in the budget-lines banded grid. It reads the edited row, applies
' per-column rules (date order, rental days to coefficient, no-discount articles, permission to
' change quantity, stock availability), and writes the new value to ConPreClientes. It then logs
' the change, recalculates prices and the advanced cost and profit figures, and refreshes totals.
' Form state shared with other handlers: bNoPasar and SeleccionMultiple.NoPasarMas are one-shot
' flags, nRow is the row to refocus, sAntiguoValor holds the value before the edit, and
' modifiedCells tracks edited cells. SetRowCellValue raises CellValueChanged again, so the flags
' must be set before each programmatic change that should not be processed a second time.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Linq
Imports System.Windows.Forms
Imports System.Net.Mail
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.Office.Crypto
Imports NodaTime

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' e.Value carries the new value; the grid row already holds it when this runs, so any "before"
    ''' value comes from sAntiguoValor or from the database.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged

        Dim nIdConsulta As Long
        Dim nCantidad As Single
        Dim strReferencia As String
        Dim FechaInicio As DateTime
        Dim FechaFin As DateTime
        Dim Zona As Integer
        Dim Servido As Single
        Dim Leido As Single
        Dim Precio As Double
        Dim NumPresupuestoLinea As String
        Dim Lote As String
        Dim CanAntiguo As Single
        Dim Coeficiente As Single
        Dim AntiguoValor As String
        Dim Descrip As String
        Dim strSql As String
        Dim Numero As String
        Dim sqlNumero As String
        Dim sqlReferencia As String
        Dim LaView As BandedGridView = TryCast(sender, BandedGridView)
        Dim NoUsarCoef As Boolean
        Dim tbPres As DataTable
        Dim dRPres As DataRow
        Dim NoAumentarDto As Boolean

        ' A one-shot flag raised elsewhere through SeleccionMultiple: it is cleared, the details
        ' are reloaded and focus returns to nRow, without saving anything.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            LaView.FocusedRowHandle = nRow
            Exit Sub
        End If

        ' bNoPasar is set just before this handler changes a cell itself; the nested event lands
        ' here, clears the flag and restores focus, so that change is neither written nor logged a
        ' second time.
        If bNoPasar = True Then
            bNoPasar = False
            LaView.FocusedRowHandle = nRow
            Exit Sub
        End If

        ' These display or calculated columns are never persisted from this handler.
        If e.Column.FieldName = "sDispo" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "numBene" Then Exit Sub

        ' The budget number falls back to objFunciones.UsuarioNum when the document box is empty;
        ' single quotes are doubled for the SQL literals, e.g. O'X becomes O''X.
        If txtNumeroDoc.Text <> "" Then Numero = txtNumeroDoc.Text Else Numero = objFunciones.UsuarioNum
        sqlNumero = Replace(Numero, "'", "''")

        Select Case e.Column.FieldName

            ' Only the lookup's display text is copied into the companion string column; empty
            ' text leaves it unchanged, and this branch writes nothing to the database itself.
            Case "GrupoRef"
                If LaView.GetFocusedDisplayText <> "" Then LaView.SetRowCellValue(e.RowHandle, "strGrupoRef", LaView.GetFocusedDisplayText)
                Exit Sub

            Case "SubGrupoRef"
                If LaView.GetFocusedDisplayText <> "" Then LaView.SetRowCellValue(e.RowHandle, "strSubGrupoRef", LaView.GetFocusedDisplayText)
                Exit Sub

        End Select

        ' The row's values are captured once here; later SetRowCellValue calls do not refresh
        ' these locals, so Precio, nCantidad and Coeficiente keep these values for the cost maths
        ' below unless reassigned.
        nIdConsulta = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "nIdConPreCliente"))
        Coeficiente = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        strReferencia = objFunciones.QuitarNulo(LaView.GetRowCellValue(e.RowHandle, "strReferencia"))
        sqlReferencia = Replace(strReferencia, "'", "''")
        Descrip = objFunciones.QuitarNulo(LaView.GetRowCellValue(e.RowHandle, "strDescripcion"))
        ' A value that is not a date leaves the variable at DateTime.MinValue, which the date
        ' check below treats as "no end date".
        If IsDate(LaView.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then FechaInicio = LaView.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(LaView.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then FechaFin = LaView.GetRowCellValue(e.RowHandle, "fecFechaFin")
        Zona = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        nCantidad = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numCantidad"))
        Servido = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numServidas"))
        Leido = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numLeidas"))
        Precio = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numPrecio"))
        NumPresupuestoLinea = objFunciones.QuitarNulo(LaView.GetRowCellValue(e.RowHandle, "sNumPresupuesto"))
        Lote = objFunciones.QuitarNulo(LaView.GetRowCellValue(e.RowHandle, "strLote"))

        ' The quantity still stored in the table, i.e. before this edit; it is the baseline for
        ' the availability delta.
        CanAntiguo = objFunciones.Vinculo("ConPreClientes", "numCantidad", "nIdConPreCliente", nIdConsulta, 0, 0, "")

        ' Read from the ConfiguracionGeneral row with Id 1; when true, the start/end date order
        ' check below is skipped.
        NoUsarCoef = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, 0, 3, "")

        If Not NoUsarCoef Then
            ' E.g. start on the 10th and end on the 5th: the message is shown, details are
            ' reloaded, and the method exits before any UPDATE runs.
            If FechaFin <> DateTime.MinValue AndAlso FechaInicio > FechaFin Then
                objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
                MostrarDetalles()
                LaView.FocusedRowHandle = nRow
                Exit Sub
            End If

        End If

        ' Changing rental days recomputes the line's coefficient.
        If e.Column.FieldName = "numDiasAlq" Then

            Dim nDias As Single
            Dim UnDia As Boolean

            nDias = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numDiasAlq"))

            ' Zero days puts coefficient 0 in the grid; bNoPasar is not set, so the nested
            ' numCoeficiente event goes through the normal save path.
            If nDias = 0 Then
                LaView.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                ' With this configuration flag the coefficient is fixed at 1 whatever the number
                ' of days, and it is stored directly.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    Coeficiente = 1
                    strSql = "UPDATE ConPreClientes SET numCoeficiente=" & objFunciones.PuntosXComas(Coeficiente, False) &
                    " WHERE strReferencia ='" & sqlReferencia & "' AND nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"
                    objFunciones.ExecuteSql(strSql)
                    LaView.SetRowCellValue(e.RowHandle, "numCoeficiente", Coeficiente)
                Else

                    ' The coefficient is read from Coeficientes by matching numDia to the day
                    ' count, formatted by PuntosXComas; UnDia marks articles whose coefficient is
                    ' forced to 1.
                    Coeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nDias, False), 0, 0, "")

                    UnDia = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", strReferencia, 1, 3, "")

                    ' No coefficient found for this day count: the largest numCoef in the table is
                    ' put into the grid instead; no explicit UPDATE, so saving relies on the
                    ' nested event.
                    If Coeficiente = 0 Then
                        strSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        tbPres = objFunciones.LlenarDataTable(strSql)
                        If tbPres.Rows.Count > 0 Then
                            dRPres = tbPres.Rows(0)
                            LaView.SetRowCellValue(e.RowHandle, "numCoeficiente", dRPres("maxCoef"))
                        End If
                    Else

                        ' For articles with bolNoAplicarCoef the coefficient becomes the day count
                        ' itself, e.g. 7 days gives 7, or 1 when UnDia is set.
                        Dim bolNoCoef As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", strReferencia, 1, 3, "")

                        ' Set before the grid change below so the nested event is swallowed; the
                        ' coefficient is saved by the explicit UPDATE in each branch instead.
                        bNoPasar = True

                        If bolNoCoef Then
                            If UnDia Then
                                nDias = 1
                            End If
                            LaView.SetRowCellValue(e.RowHandle, "numCoeficiente", nDias)
                            strSql = "UPDATE ConPreClientes SET numCoeficiente=" & objFunciones.PuntosXComas(nDias, False) &
                            " WHERE strReferencia ='" & sqlReferencia & "' AND nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"
                            objFunciones.ExecuteSql(strSql)
                        Else
                            ' Otherwise the table coefficient is used, forced to 1 for UnDia
                            ' articles, e.g. table 3.5 becomes 1.
                            If UnDia Then
                                Coeficiente = 1
                            End If
                            strSql = "UPDATE ConPreClientes SET numCoeficiente=" & objFunciones.PuntosXComas(Coeficiente, False) &
                            " WHERE strReferencia ='" & sqlReferencia & "' AND nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"
                            objFunciones.ExecuteSql(strSql)
                            LaView.SetRowCellValue(e.RowHandle, "numCoeficiente", Coeficiente)
                        End If

                    End If

                End If
            End If
        End If


        ' A positive discount on an article flagged bolSinDto is reset to 0; the reset re-enters
        ' this handler with 0, which passes this test and is saved normally.
        If e.Column.FieldName = "numDto" Then

            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                NoAumentarDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", strReferencia, 1, 3, "")
                If NoAumentarDto Then
                    LaView.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If

        ' When ControlModificarLineas refuses the change, the quantity is put back to
        ' sAntiguoValor under bNoPasar, so the revert is not saved or logged.
        If e.Column.FieldName = "numCantidad" Then
            If Not ControlModificarLineas(e.RowHandle) Then
                bNoPasar = True
                LaView.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If

        ' The availability check needs the ControlDisponibilidad setting, a reference other than
        ' "." and a rental budget; page 6 shows the process list, and DoEvents repaints it before
        ' the slower work.
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
            ' Comprobar la disponiblidad del articulo.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And strReferencia <> "." And chkAlquiler.Checked Then
                NavigationFrameDetalle.SelectedPageIndex = 6
                lstProcesos.Items.Clear()
                System.Windows.Forms.Application.DoEvents()

                If e.Column.FieldName = "numCantidad" Then
                    ' Only increases are checked, and only for the extra units: stored 5 and new 8
                    ' checks 3 more for these dates and zone. A true result blocks the change only
                    ' when BloquearPreDispo is on.
                    If objFunciones.QuitarNuloN(CanAntiguo) < objFunciones.QuitarNuloN(e.Value) Then

                        Dim AntCantidad As Single = CanAntiguo

                        If AnalizarDisponibilidadReferencia(strReferencia, FechaInicio, FechaFin, objFunciones.QuitarNuloN(e.Value) - objFunciones.QuitarNuloN(CanAntiguo), Zona, False) Then
                            If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                                objMsgBoxVoz.Show("No se Puede Aumentar la Cantidad a esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                                ' The revert re-enters this handler; since the old quantity is not
                                ' above the stored one, it skips this check on the way through.
                                LaView.SetRowCellValue(e.RowHandle, "numCantidad", AntCantidad)
                                NavigationFrameDetalle.SelectedPageIndex = 0
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                ' Availability is recorded for the pending quantity, ordered minus served, e.g. 8
                ' ordered with 3 served gives 5.
                objDisponibilidad.CrearDisponibilidad("Presupuesto", txtNumeroDoc.Text, strReferencia, nIdConsulta, Zona, FechaInicio, FechaFin, nCantidad - Servido,
                                                    "MODIFICAR", lstProcesos)
            End If
        End If

        ' The column's FieldName is used as the table column, so grid field names must match
        ' ConPreClientes. Text and dates are quoted, numbers go through PuntosXComas, and booleans
        ' go through CLng, where True gives -1.
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(DateTime)
                strSql = "UPDATE ConPreClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) &
                    "' WHERE strReferencia ='" & sqlReferencia & "' AND nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"

            Case GetType(Single), GetType(Decimal), GetType(Double)

                strSql = "UPDATE ConPreClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) &
                        " WHERE strReferencia ='" & sqlReferencia & "' AND nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"

            Case GetType(Boolean)

                strSql = "UPDATE ConPreClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) &
                    " WHERE strReferencia ='" & sqlReferencia & "' AND nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"

        End Select

        objFunciones.ExecuteSql(strSql)

        ' Each data-source row and column pair is added once, and none are added in CONSULTAS
        ' mode.
        If Not CellExists(LaView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New GridCell(LaView.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If

        AntiguoValor = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' The log entry holds the reference, description, column caption, old value and new value,
        ' filed under the budget number.
        AntiguoValor = "Referencia Modificada: " & vbNewLine & strReferencia & " " & Descrip & vbNewLine & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", Numero, AntiguoValor)

        NotificacionesBarra()

        ' Edits that affect price rerun RecalcularPrecios over every line of the budget;
        ' numImporte is then read back from the table and shown under bNoPasar so it is not saved
        ' again.
        Select Case e.Column.FieldName
            Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste", "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"

                strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & sqlNumero & "'"
                RecalcularPrecios(strSql, "strNumPresupuesto", "nIdConPreCliente", txtNumeroDoc.Text, "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
                Dim nImporte As Double = objFunciones.Vinculo("ConPreClientes", "numImporte", "nIdConPreCliente", nIdConsulta, 0, 0, "")
                ' Advanced calculation: the cost subtotal comes from Precio times Coeficiente
                ' times quantity, less the supplier discount ("Cos"), and profit is the stored
                ' amount minus that cost. For example 10 by 2 by 3 gives 60 before the discount.
                If chkCalculoAvanzado.Checked Then
                    Dim Total As Single = objFunciones.Vinculo("ConPreClientes", "numImporte", "nIdConPreCliente", nIdConsulta, 0, 0, "")
                    Dim PorDtoProve As Single = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numPorDtoProve"))
                    Dim Import As Single = Precio * Coeficiente * nCantidad
                    Dim Sutotal As Single = objFunciones.CalculaPorcentajeOcoste(Import, PorDtoProve, 0, "Cos")
                    Dim Beneficio As Single = Total - Sutotal
                    strSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(Sutotal, False) & ", numBene=" & objFunciones.PuntosXComas(Beneficio, False) & ", numPorDtoProve=" & objFunciones.PuntosXComas(LaView.GetRowCellValue(e.RowHandle, "numPorDtoProve"), False) & " WHERE nIdConPreCliente=" & nIdConsulta & " And strNumPresupuesto='" & sqlNumero & "'"
                    objFunciones.ExecuteSql(strSql)
                    LaView.SetRowCellValue(e.RowHandle, "numSubTotal", Sutotal)
                    LaView.SetRowCellValue(e.RowHandle, "numBene", Beneficio)
                End If

                bNoPasar = True
                LaView.SetRowCellValue(e.RowHandle, "numImporte", nImporte)

                MostrarTotales()

        End Select

        Select Case e.Column.FieldName
            Case "fecFechaInicio", "fecFechaFin"

                MostrarDetalles()

        End Select

        If chkCalculoAvanzado.Checked Then

            ' A zero coefficient is treated as 1 so the cost base is not zero, e.g. 10 by 1 by 3
            ' gives 30.
            If Coeficiente = 0 Then Coeficiente = 1

            Dim Total As Single = objFunciones.Vinculo("ConPreClientes", "numImporte", "nIdConPreCliente", nIdConsulta, 0, 0, "")
            Dim PorDtoProve As Single = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numPorDtoProve"))
            Dim Import As Single = Precio * Coeficiente * nCantidad
            Dim Sutotal As Single
            Dim Beneficio As Single

            ' With a zero stored amount there is nothing to share out, so subtotal, profit and
            ' supplier discount are all cleared.
            If Total <> 0 Then

                Select Case e.Column.FieldName
                    ' The supplier discount was edited: the subtotal is derived from it, and a 0%
                    ' discount clears both subtotal and profit.
                    Case "numPorDtoProve"

                        Sutotal = objFunciones.CalculaPorcentajeOcoste(Import, PorDtoProve, 0, "Cos")
                        Beneficio = Total - Sutotal

                        If PorDtoProve = 0 Then
                            Beneficio = 0
                            Sutotal = 0
                        End If

                        strSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(Sutotal, False) & ", numBene=" & objFunciones.PuntosXComas(Beneficio, False) & ", numPorDtoProve=" & objFunciones.PuntosXComas(LaView.GetRowCellValue(e.RowHandle, "numPorDtoProve"), False) &
                            " WHERE nIdConPreCliente=" & nIdConsulta & " And strNumPresupuesto='" & sqlNumero & "'"
                        objFunciones.ExecuteSql(strSql)

                    ' The subtotal was edited: the discount percentage is derived back from it
                    ' ("Por"), and profit is the amount minus the subtotal; if both the discount
                    ' and the subtotal are zero, everything is cleared.
                    Case "numSubTotal"

                        Dim SubTotal As Single = objFunciones.QuitarNuloN(LaView.GetRowCellValue(e.RowHandle, "numSubTotal"))
                        Dim PorDesc As Single = objFunciones.CalculaPorcentajeOcoste(Import, 0, SubTotal, "Por")
                        Dim Bene As Single = Total - SubTotal

                        If PorDtoProve = 0 And SubTotal = 0 Then
                            PorDesc = 0
                            Bene = 0
                            SubTotal = 0
                        End If

                        strSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(SubTotal, False) & ", numBene=" & objFunciones.PuntosXComas(Bene, False) & ", numPorDtoProve=" & objFunciones.PuntosXComas(PorDesc, False) &
                        " WHERE nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"
                        objFunciones.ExecuteSql(strSql)

                    ' Any other column keeps the current discount and recomputes subtotal and
                    ' profit from the new base.
                    Case Else

                        Sutotal = objFunciones.CalculaPorcentajeOcoste(Import, PorDtoProve, 0, "Cos")
                        Beneficio = Total - Sutotal

                        strSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(Sutotal, False) & ", numBene=" & objFunciones.PuntosXComas(Beneficio, False) & ", numPorDtoProve=" & objFunciones.PuntosXComas(LaView.GetRowCellValue(e.RowHandle, "numPorDtoProve"), False) &
                            " WHERE nIdConPreCliente=" & nIdConsulta & " And strNumPresupuesto='" & sqlNumero & "'"
                        objFunciones.ExecuteSql(strSql)

                End Select

                ' The stored figures are read back so the grid shows what was saved; the edited
                ' column itself is not rewritten.
                strSql = "SELECT numSubTotal, numBene, numPorDtoProve FROM ConPreClientes WHERE nIdConPreCliente=" & nIdConsulta & " AND strNumPresupuesto='" & sqlNumero & "'"
                Dim TbC As DataTable
                Dim DrC As DataRow
                TbC = objFunciones.LlenarDataTable(strSql)
                If TbC.Rows.Count > 0 Then
                    DrC = TbC.Rows(0)
                    If e.Column.FieldName = "numPorDtoProve" Then
                        bNoPasar = True
                        LaView.SetRowCellValue(e.RowHandle, "numSubTotal", DrC("numSubTotal"))
                        LaView.SetRowCellValue(e.RowHandle, "numBene", DrC("numBene"))
                    ElseIf e.Column.FieldName = "numSubTotal" Then
                        bNoPasar = True
                        LaView.SetRowCellValue(e.RowHandle, "numPorDtoProve", DrC("numPorDtoProve"))
                        LaView.SetRowCellValue(e.RowHandle, "numBene", DrC("numBene"))
                    Else
                        LaView.SetRowCellValue(e.RowHandle, "numBene", DrC("numBene"))
                    End If
                End If

            Else

                strSql = "UPDATE ConPreClientes SET numSubTotal=0, numBene=0, numPorDtoProve=0 WHERE nIdConPreCliente=" & nIdConsulta & " And strNumPresupuesto='" & sqlNumero & "'"
                objFunciones.ExecuteSql(strSql)
                MostrarDetalles()

            End If

        End If

        Select Case e.Column.FieldName

            Case "numCantidad"
                ' A quantity change reloads the details after the cost figures are saved.
                MostrarDetalles()

        End Select

        ' The cost and profit totals are summed over all lines of the budget into the
        ' advanced-calculation boxes.
        If chkCalculoAvanzado.Checked Then

            Dim tbTot As DataTable
            Dim drTot As DataRow

            tbTot = objFunciones.LlenarDataTable("SELECT SUM(numBene) AS nBene, SUM(numSubTotal) AS nCoste FROM ConPreClientes WHERE strNumPresupuesto='" & sqlNumero & "'")

            If tbTot.Rows.Count > 0 Then
                drTot = tbTot.Rows(0)
                txtTotalCosteCA.EditValue = drTot("nCoste")
                txtTotalBeneCA.EditValue = drTot("nBene")
            End If

        End If

        ' Any edit that reaches this point requests a new version and, outside ALTAS mode, marks
        ' the budget as modified.
        bCrearVersion = True

        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado.Checked = True

        ' Returns to the first detail page, which the availability check may have switched away
        ' from.
        NavigationFrameDetalle.SelectedPageIndex = 0

    End Sub


End Class
