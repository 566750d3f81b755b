' Saves edits made in the supplier order detail grid straight to ConPedProveedores, one UPDATE per
' edited cell, then logs the change and refreshes prices, totals and rental availability.
' CellValueChanging runs first: it keeps the cell's display text in sAntiguoValor and sends Enter
' so lookup, date and boolean edits commit at once. CellValueChanged then uses sAntiguoValor to
' restore a rejected value and to word the change log. Whenever the handler writes a cell itself,
' it sets bNoPasar, so the CellValueChanged event that write raises returns without saving again.
' The other handlers unify the supplier name across the purchase tables, clear the bank, and
' recheck availability when a warehouse is picked.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones Privadas"

#End Region

    ''' <summary>
    ''' The row already holds the new value when this runs, so every value read below from the grid
    ''' is the edited one. Lines are found by reference, line id and order number together.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim SqlDet, sRef, sDesc, sNumDoc As String

        Dim Detalle As BandedGridView = TryCast(sender, BandedGridView)


        ' NoPasarMas is set outside this handler. It skips exactly one event, clears itself,
        ' reloads the lines and puts focus back on nRowMultiple.
        If SeleccionMultiple.NoPasarMas = True Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            Detalle.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If


        ' Swallows the event raised by this handler's own SetRowCellValue calls. The flag is
        ' cleared here, so only one event is skipped.
        If bNoPasar = True Then
            bNoPasar = False
            Detalle.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        Dim dFechaInicioOld, dFechaFinOld As Date
        Dim nIdConPresupuesto, nCantidadOld As Long, nIdAlmacenOld As Integer, nCoefOld, nCoefNew As Single
        Dim bNoAplicarCoef, bCoefiXUno As Boolean
        Dim nNumDiasAlqOld As Single
        Dim nCantidadPedida, nServidasOld As Single
        Dim nCosteOld As Double
        Dim sNumPresupuesto As String
        Dim nIdConPreProve As Long, sLote As String
        Dim nCantPresupuestadaOld As Single


        ' These columns are display-only and are never written back.
        If CStr(e.Column.FieldName) = "sDispo" Then Exit Sub
        If CStr(e.Column.FieldName) = "numImporte" Then Exit Sub
        If CStr(e.Column.FieldName) = "imgGrupoRef" Then Exit Sub
        If CStr(e.Column.FieldName) = "numImporte" Then Exit Sub


        ' An order with no number yet is stored under the user number, so the same key must be
        ' used in every WHERE below.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = CStr(objFunciones.UsuarioNum)
        End If


        ' Group and subgroup edits only copy the shown text into the matching string column. The
        ' lookup column itself is not saved here.
        Select Case e.Column.FieldName

            Case "GrupoRef"
                If Detalle.GetFocusedDisplayText <> "" Then
                    Detalle.SetRowCellValue(e.RowHandle, "strGrupoRef", Detalle.GetFocusedDisplayText)
                End If
                Exit Sub

            Case "SubGrupoRef"
                If Detalle.GetFocusedDisplayText <> "" Then
                    Detalle.SetRowCellValue(e.RowHandle, "strSubGrupoRef", Detalle.GetFocusedDisplayText)
                End If
                Exit Sub

        End Select

        nIdConPresupuesto = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "nIdConPedProve")), Long)
        nCoefNew = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "numCoeficiente")), Single)
        sRef = objFunciones.QuitarNulo(Detalle.GetRowCellValue(e.RowHandle, "strReferencia"))
        sDesc = objFunciones.QuitarNulo(Detalle.GetRowCellValue(e.RowHandle, "strDescripcion"))

        ' Dates that are not valid keep Date.MinValue, which the range check below reads as "no
        ' end date".
        If IsDate(Detalle.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then
            dFechaInicioOld = CDate(Detalle.GetRowCellValue(e.RowHandle, "fecFechaInicio"))
        End If
        If IsDate(Detalle.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then
            dFechaFinOld = CDate(Detalle.GetRowCellValue(e.RowHandle, "fecFechaFin"))
        End If
        nIdAlmacenOld = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "numCdAlmacen")), Integer)
        nCantidadPedida = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "numCantidad")), Single)
        nServidasOld = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "numServidas")), Single)
        nCosteOld = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "numCoste")), Double)
        sNumPresupuesto = objFunciones.QuitarNulo(Detalle.GetRowCellValue(e.RowHandle, "sNumPresupuesto"))
        nIdConPreProve = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "nIdConPreProve")), Long)
        sLote = objFunciones.QuitarNulo(Detalle.GetRowCellValue(e.RowHandle, "strLote"))
        nCantPresupuestadaOld = CType(objFunciones.Vinculo("ConPedProveedores", "numCantidad", "nIdConPedProve", nIdConPresupuesto, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, ""), Single)


        ' With an end date set, a start after it is refused, for example start 10 and end 5.
        ' MostrarDetalles reloads the lines and nothing is written.
        If dFechaFinOld <> Date.MinValue AndAlso dFechaInicioOld > dFechaFinOld Then
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            MostrarDetalles()
            Detalle.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' A day count drives the coefficient. Zero days sets the coefficient to 0 without setting
        ' bNoPasar, so that nested event saves numCoeficiente through the general path below.
        If e.Column.FieldName = "numDiasAlq" Then
            Dim nNumDiasAlquiler As Single = CType(objFunciones.QuitarNuloN(Detalle.GetRowCellValue(e.RowHandle, "numDiasAlq")), Single)
            If nNumDiasAlquiler = 0 Then
                Detalle.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                ' When coefficients are off in the configuration, the coefficient is always 1. It
                ' is saved directly and also put in the grid.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                    nCoefNew = 1
                    SqlDet = "UPDATE ConPedProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoefNew, False) & " WHERE strReferencia ='" & Replace(sRef, "'", "''") & "' AND nIdConPedProve=" & nIdConPresupuesto & " AND strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
                    objFunciones.ExecuteSql(SqlDet)
                    Detalle.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoefNew)
                Else
                    ' The coefficient is the Coeficientes row whose numDia equals the day count.
                    ' bolCoeficientePorUno on the item forces it to 1 further down.
                    nCoefNew = CType(objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nNumDiasAlquiler, False), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, ""), Single)
                    bCoefiXUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                    ' A day count with no row in Coeficientes gives 0 here. The largest
                    ' coefficient in the table is used instead, for example 45 days past the end
                    ' of the table.
                    If nCoefNew = 0 Then
                        SqlDet = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        Dim Tabla As DataTable = objFunciones.LlenarDataTable(SqlDet)
                        If Tabla.Rows.Count > 0 Then
                            Dim dRow As DataRow = Tabla.Rows(0)
                            Detalle.SetRowCellValue(e.RowHandle, "numCoeficiente", dRow.Item("maxCoef"))
                        End If
                    Else
                        bNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                        bNoPasar = True 'para que no ingrese en esta rutina la proxima vez que saque de campo coeficiente, 
                        'puesto que nDias tambien se modifica y ya guarda el coeficiente que aparece a siguiente linea, y asi lo hace dos veces
                        ' con el tiempo que se tarda es facilmente perceptible por el usuario
                        If bNoAplicarCoef = True Then
                            If bCoefiXUno = True Then
                                nNumDiasAlquiler = 1
                            End If
                            Detalle.SetRowCellValue(e.RowHandle, "numCoeficiente", nNumDiasAlquiler)
                            SqlDet = "UPDATE ConPedProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nNumDiasAlquiler, False) & " WHERE strReferencia ='" & Replace(sRef, "'", "''") & "' AND nIdConPedProve=" & nIdConPresupuesto & " AND strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(SqlDet)

                        Else
                            ' Otherwise the table coefficient is used, or 1 for per-unit items,
                            ' and it is saved before the grid is set.
                            If bCoefiXUno = True Then
                                nCoefNew = 1
                            End If
                            SqlDet = "UPDATE ConPedProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoefNew, False) & " WHERE strReferencia ='" & Replace(sRef, "'", "''") & "' AND nIdConPedProve=" & nIdConPresupuesto & " AND strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(SqlDet)
                            Detalle.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoefNew)

                        End If
                    End If
                End If
            End If
        End If


        ' A positive discount on an item flagged bolSinDto is reset to 0. The reset raises a new
        ' event with value 0, which passes this check and saves 0. Exiting here keeps the refused
        ' discount out of the table.
        If e.Column.FieldName = "numDto" Then
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bSinDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
                If bSinDto = True Then
                    Detalle.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If

        ' When ControlModificarLineas refuses the change, the old display text goes back into the
        ' cell. bNoPasar keeps that restore from being saved or logged.
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
            If ControlModificarLineas(e.RowHandle) = False Then
                bNoPasar = True
                Detalle.SetRowCellValue(e.RowHandle, e.Column.FieldName, sAntiguoValor)
                Exit Sub
            End If
        End If

        ' Availability is rebuilt only for rental orders with control enabled, and "." is skipped.
        ' The quantity still pending is ordered minus served, so 10 ordered and 4 served gives 6.
        ' Page 6 shows the progress list during the rebuild.
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And sRef <> "." And chkAlquiler.Checked = True Then
                NavigationFrameDetalle.SelectedPageIndex = 6
                lstProcesos.Items.Clear()
                lstProcesos.Items.Add("Creando Disponibilidad de la Referencia " & sRef & " " & sDesc & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                Application.DoEvents()
                objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc.Text, sRef, nIdConPresupuesto, nIdAlmacenOld, dFechaInicioOld, dFechaFinOld, nCantidadPedida - nServidasOld, "MODIFICAR", lstProcesos)
            End If
        End If

        ' The SQL form depends on the column type. Strings and dates are quoted after
        ' CaracterNoValido. Single, Decimal and Double go through PuntosXComas. Booleans go as
        ' CType to Long, so True is written as -1.
        Dim bEsString As Boolean = e.Column.ColumnType = GetType(String) OrElse e.Column.ColumnType = GetType(DateTime)
        If bEsString = True Then
            SqlDet = "UPDATE ConPedProveedores SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(sRef, "'", "''") & "' AND nIdConPedProve=" & nIdConPresupuesto & " AND strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
        Else
            Dim bEsNumerico As Boolean = e.Column.ColumnType = GetType(Single) OrElse e.Column.ColumnType = GetType(Decimal) OrElse e.Column.ColumnType = GetType(Double)
            If bEsNumerico = True Then
                SqlDet = "UPDATE ConPedProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strReferencia ='" & Replace(sRef, "'", "''") & "' AND nIdConPedProve=" & nIdConPresupuesto & " AND strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
            Else
                Dim bEsBolean As Boolean = e.Column.ColumnType = GetType(Boolean)
                If bEsBolean = True Then
                    SqlDet = "UPDATE ConPedProveedores SET " & e.Column.FieldName & "=" & CType(e.Value, Long) & " WHERE strReferencia ='" & Replace(sRef, "'", "''") & "' AND nIdConPedProve=" & nIdConPresupuesto & " AND strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
                End If
            End If
        End If

        objFunciones.ExecuteSql(SqlDet)
        ' Each edited cell is recorded once, by data-source row index, so it can be marked.
        ' Nothing is recorded in CONSULTAS mode.
        If CellExists(Detalle.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New GridCell(Detalle.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If

        ' The log pairs the display text kept by CellValueChanging with the new value.
        Dim sMsg As String = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        sMsg = "Referencia Modificada: " & vbCrLf & sRef & " " & sDesc & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sNumDoc, sMsg)
        NotificacionesBarra()

        ' Columns that affect the amount make RecalcularPrecios recompute the whole order. This
        ' line's stored numImporte is then read back into the grid under bNoPasar, so it is not
        ' saved twice.
        Select Case e.Column.FieldName
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq"
                SqlDet = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConPedProveedores WHERE strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
                RecalcularPrecios(SqlDet, "strNumPedido", "nIdConPedProve", txtNumeroDoc.Text, "ConPedProveedores", chkAlquiler.Checked, "numCoste", False)
                Dim nImporte As Double = CType(objFunciones.Vinculo("ConPedProveedores", "numImporte", "nIdConPedProve", nIdConPresupuesto, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, ""), Double)
                bNoPasar = True
                Detalle.SetRowCellValue(e.RowHandle, "numImporte", nImporte)
                MostrarTotales()
            Case Else
        End Select
        ' Date and quantity changes reload all lines so they show the recomputed values.
        Select Case e.Column.FieldName
            Case "fecFechaInicio", "fecFechaFin", "numCantidad"
                MostrarDetalles()
            Case Else
        End Select
        ' Returns from the progress page that the availability step may have opened.
        NavigationFrameDetalle.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Runs before CellValueChanged and supplies sAntiguoValor for its restore and log text.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging

        sAntiguoValor = GridDetallesView.GetFocusedDisplayText


        ' While the auto filter row is shown, edits are left alone, so typing a filter does not
        ' commit anything.
        If GridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Try
                ' Enter is sent so a lookup choice commits at once. Columns without a ColumnEdit
                ' throw here, and the empty Catch ignores that.
                If GridDetallesView.Columns.Item(CStr(e.Column.FieldName)).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            ' Date and boolean edits are committed the same way.
            Select Case e.Column.ColumnType
                Case GetType(Date), GetType(Boolean)
                    SendKeys.Send("{ENTER}")
                Case Else
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Copies the current supplier name from Proveedores onto every quote, order, delivery note,
    ''' invoice and due-date record of that supplier.
    ''' </summary>
    Private Sub nbActuNomCliente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbActuNomCliente.ElementClick
        Dim result As MsgBoxResult

        Dim sNomProve, Sql As String

        ' Code 0 means no supplier is loaded. The update is only allowed in CONSULTAS mode and
        ' after the user confirms.
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If
        result = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If result = MsgBoxResult.No Then Exit Sub

        sNomProve = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")


        ' The four document tables key on numCdProvedor and strNomProve. VtosProveedores uses
        ' numCdProveedor and strNombre.
        Sql = "UPDATE PreProveedores SET strNomProve='" & Replace(sNomProve, "'", "''") & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE PedProveedores SET strNomProve='" & Replace(sNomProve, "'", "''") & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE AlbProveedores SET strNomProve='" & Replace(sNomProve, "'", "''") & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE FacProveedores SET strNomProve='" & Replace(sNomProve, "'", "''") & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE VtosProveedores SET strNombre='" & Replace(sNomProve, "'", "''") & "' WHERE numCdProveedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(Sql)

        ' The current number is put in the shared search field before CargarDocumento reloads the
        ' order with the new name.
        Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        Application.DoEvents()
        CargarDocumento()

    End Sub

    ''' <summary>
    ''' 0 and empty text leave the order with no bank selected.
    ''' </summary>
    Private Sub cmdAnularBanco_Click(sender As Object, e As EventArgs) Handles cmdAnularBanco.Click
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""
    End Sub

    ''' <summary>
    ''' Closing the warehouse list stores the chosen warehouse in nIdAlmacen. Availability is then
    ''' checked again with the reference, dates and quantity in the entry fields.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed

        nIdAlmacen = CInt(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))
        AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), txtCantidad.EditValue, nIdAlmacen, True)

    End Sub

End Class
