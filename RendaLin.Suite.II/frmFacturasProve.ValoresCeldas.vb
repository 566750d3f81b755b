' Keeps the supplier-invoice line grid and the ConFacProveedores table in step, and adds a few
' form actions. CellValueChanging runs first and stores the old display text in sAntiguoValor.
' CellValueChanged then checks the edit and writes it straight to the table, using the reference,
' line id and document number as keys. It also logs the change as an incident and, for
' price-related columns, recalculates the document's lines and totals. The shared flags bNoPasar
' and SeleccionMultiple.NoPasarMas make the handler skip the nested event raised by its own
' SetRowCellValue calls. The other handlers unify the supplier name, import lines, fill carrier
' names and apply discount formulas.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls
Imports Funciones
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid

Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after each committed cell edit. It leaves early for suppressed events and for columns
    ''' that are not saved here. Invalid date ranges, rejected discounts and refused line changes
    ''' also end it before any write. Otherwise it may first set the rental coefficient. It then
    ''' builds an UPDATE from the column's type, records the change and, where needed, recalculates
    ''' prices.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim sConsulta As String
        Dim dFechaInicio, dFechaFin As Date
        Dim strNumDoc As String
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        ' This event was raised as a side effect of a multiple selection, so the flag is cleared,
        ' details are shown again and focus returns to nRowMultiple. Nothing is written.
        If SeleccionMultiple.NoPasarMas Then

            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple

            Exit Sub
        End If

        ' bNoPasar is set just before this code changes a cell itself. The next event is swallowed
        ' once, so that change is not saved, logged or recalculated a second time.
        If bNoPasar Then
            bNoPasar = False
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        If e.Column.FieldName = "sDispo" Then Exit Sub

        'EVITAMOS QUE EN EL FACTURAS CAMBIEN EL NOMBRE Y SE LIE PARDA
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub

        ' Every WHERE clause below uses this value as strNumFactura. When the number box is empty,
        ' objFunciones.UsuarioNum is used instead.
        If txtNumeroDoc.Text <> "" Then
            strNumDoc = txtNumeroDoc.Text
        Else
            strNumDoc = objFunciones.UsuarioNum
        End If

        Select Case e.Column.FieldName
            ' For the two lookup columns, only the shown text is copied into the string column.
            ' Setting that string column raises this event again, and the general path then
            ' handles it.
            Case "GrupoRef"
                If view.GetFocusedDisplayText() <> "" Then view.SetRowCellValue(e.RowHandle, "strGrupoRef", view.GetFocusedDisplayText())
                Exit Sub
            Case "SubGrupoRef"
                If view.GetFocusedDisplayText() <> "" Then view.SetRowCellValue(e.RowHandle, "strSubGrupoRef", view.GetFocusedDisplayText())
                Exit Sub
        End Select

        Dim idConFacProve As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConFacProve"))

        Dim coef As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        Dim sRefe As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia"))
        Dim strDescripcion As String = objFunciones.QuitarNulo(
            view.GetRowCellValue(e.RowHandle, "strDescripcion"))

        ' A cell that is not a date leaves its variable at Date.MinValue. So an empty end date
        ' skips the range check below, while an empty start date can never be later than an end
        ' date.
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then dFechaInicio =
            view.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then dFechaFin =
            view.GetRowCellValue(e.RowHandle, "fecFechaFin")
        Dim numCdAlmacen As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(
            e.RowHandle, "numCdAlmacen"))
        Dim nCantidad As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(
            e.RowHandle, "numCantidad"))

        Dim nServidas As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(
            e.RowHandle, "numServidas"))
        Dim nLeidas As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(
                e.RowHandle, "numLeidas"))

        Dim nPrecio As Double = objFunciones.QuitarNuloN(view.GetRowCellValue(
            e.RowHandle, "numPrecio"))
        Dim sNumAlbaran As String = objFunciones.QuitarNulo(view.GetRowCellValue(
            e.RowHandle, "sNumAlbaran"))
        Dim nIdConAlbProve As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(
            e.RowHandle, "nIdConAlbProve"))
        Dim sLote As String = objFunciones.QuitarNulo(view.GetRowCellValue(
            e.RowHandle, "strLote"))
        Dim nCantidadAntes As Single = objFunciones.Vinculo("ConFacProveedores", "numCantidad",
            "nIdConFacProve", idConFacProve, 0, 0)

        ' For example, a start three days after the end shows the message, refreshes the details
        ' and exits, so no UPDATE runs.
        If dFechaFin <> Date.MinValue AndAlso dFechaInicio > dFechaFin Then
            modInicio.objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False)

            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        ' Works out numCoeficiente from the rental days. Zero days gives a coefficient of 0. With
        ' the bNoUsarCoef setting it is always 1. Otherwise the Coeficientes row for that day
        ' count is used, and if none exists the table's largest numCoef is used. Example with 7
        ' days and a table value of 5.5: no article flags gives 5.5, bolNoAplicarCoef gives 7, and
        ' bolCoeficientePorUno gives 1.
        If e.Column.FieldName = "numDiasAlq" Then

            Dim bCoefiUno As Boolean

            Dim numDiasAlq As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(
                e.RowHandle, "numDiasAlq"))
            If numDiasAlq = 0 Then
                view.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            ElseIf objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                coef = 1

                sConsulta = "UPDATE ConFacProveedores SET numCoeficiente=" + objFunciones.PuntosXComas(
                    coef) + " WHERE strReferencia ='" + TextoSql(sRefe) + "'" + " AND nIdConFacProve=" +
                            idConFacProve.ToString +
                            " AND strNumFactura='" + TextoSql(strNumDoc) + "'"
                objFunciones.ExecuteSql(sConsulta)
                view.SetRowCellValue(e.RowHandle, "numCoeficiente", coef)
            Else

                coef = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia",
                    objFunciones.PuntosXComas(numDiasAlq), 0, 0)

                bCoefiUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia",
                    sRefe, 1, 3)


                If coef = 0 Then

                    '25-01-2021 Esto es porque no coge el coeficiente correcto.
                    sConsulta = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"

                    Dim dtblCoef As DataTable = objFunciones.LlenarDataTable(sConsulta)
                    If dtblCoef.Rows.Count > 0 Then
                        Dim coefi As DataRow
                        coefi = dtblCoef.Rows(0)

                        view.SetRowCellValue(e.RowHandle, "numCoeficiente", coefi("maxCoef"))

                    End If
                Else

                    Dim bNoCoef As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef",
                        "strReferencia", sRefe, 1, 3)
                    ' Set here because the SetRowCellValue calls below would raise this event
                    ' again. The table is already updated directly in this branch.
                    bNoPasar = True

                    If bNoCoef = True Then
                        If bCoefiUno = True Then
                            numDiasAlq = 1
                        End If
                        view.SetRowCellValue(e.RowHandle, "numCoeficiente", numDiasAlq)

                        sConsulta = "UPDATE ConFacProveedores SET numCoeficiente=" +
                                    objFunciones.PuntosXComas(numDiasAlq) +
                                    " WHERE strReferencia ='" + TextoSql(sRefe) + "'" +
                                    " AND nIdConFacProve=" + idConFacProve.ToString +
                                    " AND strNumFactura='" + TextoSql(strNumDoc) + "'"
                        objFunciones.ExecuteSql(sConsulta)

                    Else
                        If bCoefiUno = True Then
                            coef = 1
                        End If

                        sConsulta = "UPDATE ConFacProveedores SET numCoeficiente=" +
                                    objFunciones.PuntosXComas(coef) +
                                    " WHERE strReferencia ='" + TextoSql(sRefe) + "'" +
                                    " AND nIdConFacProve=" + idConFacProve.ToString +
                                    " AND strNumFactura='" + TextoSql(strNumDoc) + "'"

                        objFunciones.ExecuteSql(sConsulta)
                        view.SetRowCellValue(e.RowHandle, "numCoeficiente", coef)
                    End If
                End If
            End If
        End If

        ' A positive discount on an article marked bolSinDto is set back to 0 and the edit stops
        ' before it is saved.
        If e.Column.FieldName = "numDto" Then
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bNoDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto",
                    "strReferencia", sRefe,
                    1, 3)
                If bNoDto Then
                    view.SetRowCellValue(e.RowHandle, "numDto", 0)
                    modInicio.objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False)
                    Exit Sub
                End If
            End If
        End If

        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then

            ' When ControlModificarLineas refuses the change, the old display text is put back.
            ' bNoPasar is set first so that restoring the value is not saved as a new edit.
            If ControlModificarLineas(e.RowHandle) = False Then
                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, e.Column.FieldName, sAntiguoValor)
                Exit Sub

            End If

        End If


        ' The UPDATE follows the column's type. Strings and dates are quoted after
        ' CaracterNoValido, numbers go through PuntosXComas, and Booleans go through CLng, which
        ' turns True into -1 in Visual Basic.
        Dim sTipoCampo As Type = e.Column.ColumnType

        If sTipoCampo = GetType(String) Or sTipoCampo = GetType(Date) Then
            sConsulta = "UPDATE ConFacProveedores SET " + e.Column.FieldName + "='" +
                        objFunciones.CaracterNoValido(
                            e.Value) + "' WHERE strReferencia ='" + TextoSql(sRefe) + "'" +
                        " AND nIdConFacProve=" + idConFacProve.ToString +
                        " AND strNumFactura='" + TextoSql(strNumDoc) + "'"
        ElseIf sTipoCampo = GetType(Single) Or sTipoCampo = GetType(Decimal) Or sTipoCampo = GetType(Double) Then
            sConsulta = "UPDATE ConFacProveedores SET " + e.Column.FieldName + "=" +
                        objFunciones.PuntosXComas(
                            objFunciones.QuitarNuloN(e.Value)) + " WHERE strReferencia ='" + TextoSql(sRefe) +
                        "'" +
                        " AND nIdConFacProve=" + idConFacProve.ToString + " AND strNumFactura='" +
                        TextoSql(strNumDoc) +
                        "'"
        ElseIf sTipoCampo = GetType(Boolean) Then
            sConsulta = "UPDATE ConFacProveedores SET " + e.Column.FieldName + "=" +
                        CLng(e.Value).ToString +
                        " WHERE strReferencia ='" + TextoSql(sRefe) + "'" + " AND nIdConFacProve=" +
                        idConFacProve.ToString +
                        " AND strNumFactura='" + TextoSql(strNumDoc) + "'"
        End If

        objFunciones.ExecuteSql(sConsulta)

        'CALCULAR EL NUEVO COSTE DE FACTURAS DE AQUI, ESTE MODULO ES EL MAS EMPLEADO

        If Not CellExists(view.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New GridCell(view.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If
        Dim sCambio As String
        sCambio = " Cambio de " + e.Column.Caption + " " + sAntiguoValor + " por " & e.Value

        ' The log message pairs the text captured in CellValueChanging with the new value, for
        ' example "Cambio de Cantidad 2 por 3".
        sCambio = "Referencia Modificada: " + vbCrLf + sRefe + " " + strDescripcion + vbCrLf +
                  "Cambio de " + e.Column.Caption + " " + sAntiguoValor + " por " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", strNumDoc, sCambio)


        '20-05-2021 Comprobamos si tenemos que ver el palé asociado
        NotificacionesBarra()


        ' A change to any of these pricing columns recalculates every line of the document. The
        ' line's new numImporte is then read back from the table and shown with bNoPasar set, so
        ' it is not saved again, and the totals are refreshed.
        Select Case e.Column.FieldName
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq",
                 "numPrecioCoste",
                 "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"
                sConsulta =
                    "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConFacProveedores WHERE strNumFactura='" +
                    TextoSql(strNumDoc) + "'"
                RecalcularPrecios(sConsulta, "strNumFactura", "nIdConFacProve", txtNumeroDoc.Text,
                    "ConFacProveedores", chkAlquiler.Checked, "numCoste")

                Dim nImporteNuevo As Double = objFunciones.Vinculo("ConFacProveedores", "numImporte", "nIdConFacProve", idConFacProve,
                                                        0, 0)
                bNoPasar = True

                view.SetRowCellValue(e.RowHandle, "numImporte", nImporteNuevo)

                MostrarTotales()
        End Select

        Select Case e.Column.FieldName
            Case "fecFechaInicio", "fecFechaFin"
                MostrarDetalles()
        End Select

        ' The modified flag is set only for documents that already exist, not while adding one.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            chkModificado.Checked = True
        End If
        NavigationFrameDetalle.SelectedPageIndex = 0


    End Sub


    ''' <summary>
    ''' Fires before the value changes, so sAntiguoValor still holds the old display text for the
    ''' rollback and log in CellValueChanged.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) _
        Handles GridDetallesView.CellValueChanging
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText()

        ' Sending ENTER commits lookup, date and Boolean edits at once, so CellValueChanged
        ' follows straight away. This is skipped while the auto-filter row is shown.
        If GridDetallesView.OptionsView.ShowAutoFilterRow = False Then

            Try
                If GridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If

            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                Case GetType(Date), GetType(Boolean)
                    SendKeys.Send("{ENTER}")
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Only in CONSULTAS mode and after confirmation, the supplier's current name from Proveedores
    ''' is copied into the quote, order, delivery-note, invoice and due-date tables. Single quotes
    ''' are doubled first. The document is then reloaded.
    ''' </summary>
    Private Sub nbActuNomCliente_ElementClick(ByVal sender As Object,
                                              ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) _
        Handles nbActuNomCliente.ElementClick
        Dim sResp As MsgBoxResult
        Dim sNum As String
        Dim sConsulta As String
        If txtCodigo.EditValue = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            modInicio.objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False)
            Exit Sub
        End If

        sResp = modInicio.objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False)

        If sResp = vbNo Then Exit Sub

        sNum = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, 0, 1)
        sNum = Replace(sNum, "'", "''")

        sConsulta = "UPDATE PreProveedores SET strNomProve='" + sNum + "' WHERE numCdProvedor=" & txtCodigo.EditValue

        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE PedProveedores SET strNomProve='" + sNum + "' WHERE numCdProvedor=" & txtCodigo.EditValue

        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE AlbProveedores SET strNomProve='" + sNum + "' WHERE numCdProvedor=" & txtCodigo.EditValue

        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE FacProveedores SET strNomProve='" + sNum + "' WHERE numCdProvedor=" & txtCodigo.EditValue

        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE VtosProveedores SET strNombre='" + sNum + "' WHERE numCdProveedor=" & txtCodigo.EditValue

        objFunciones.ExecuteSql(sConsulta)

        ' The current number is left in sItemBuscarKeyDown before CargarDocumento reloads the
        ' document.
        clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        Application.DoEvents()

        CargarDocumento()

    End Sub

    Private Sub cmdAnularBanco_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmdAnularBanco.Click
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""


    End Sub

    ''' <summary>
    ''' Opens the line importer set up for purchase invoices, with its header table, line table,
    ''' number field, line-id field and price field. The dialog is modal, so the details are
    ''' reloaded only after it closes.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas

        Dim sResp As MsgBoxResult

        sResp = modInicio.objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False)

        If sResp = vbNo Then Exit Sub


        Dim objImportarLineas As New frmImportarLineas

        objImportarLineas.strNumeroDoc = txtNumeroDoc.Text
        objImportarLineas.sTabla = "FacProveedores"
        objImportarLineas.sNombreCampoDoc = "strNumFactura"
        objImportarLineas.sNombreCampoDocu = "strNumFactura"
        objImportarLineas.sIdLineaCon = "nIdConFacProve"
        objImportarLineas.numPrecioDoc = "numCoste"


        objImportarLineas.sTipoDoc = "Factura Compra"
        objImportarLineas.sTablaCon = "ConFacProveedores"


        objImportarLineas.ShowDialog()
        objImportarLineas.Dispose()


        MostrarDetalles()


    End Sub

    ''' <summary>
    ''' When the carrier drop-down closes, the name of the focused carrier is copied into the
    ''' collection or delivery text box.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Articles marked bolSinDto are blocked. Otherwise the formula from the modal dialog is saved
    ''' by line id. Setting numDto then raises CellValueChanged, which saves the resulting discount
    ''' and recalculates prices.
    ''' </summary>
    Private Sub cmdDescuentos_Click(sender As Object, e As EventArgs) Handles cmdDescuentos.Click
        Dim nRowHandle, nIdConFacProve As Integer

        Dim bSinDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto",
                                                       "strReferencia",
                                                       GridDetallesView.GetFocusedRowCellValue(
                                                           "strReferencia"), 1, 3)

        If bSinDto Then
            modInicio.objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False)

        Else

            ' The row handle is kept so that focus can be put back once the grid updates are done.
            nRowHandle = GridDetallesView.FocusedRowHandle
            nIdConFacProve = GridDetallesView.GetFocusedRowCellValue("nIdConFacProve")

            Dim frmFormulaDto As New Auxiliares.frmFormulaDto
            frmFormulaDto.ShowDialog()

            objFunciones.ExecuteSql("UPDATE ConFacProveedores" +
                                    " SET strFormulaDto='" + Replace(frmFormulaDto.txtFormula.Text, "'", "''") + "'" +
                                    " WHERE nIdConFacProve=" + nIdConFacProve.ToString)

            GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "numDto",
                frmFormulaDto.txtDtoReal.EditValue)

            GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "strFormulaDto",
                frmFormulaDto.txtFormula.Text)
            frmFormulaDto.Dispose()


            GridDetallesView.FocusedRowHandle = nRowHandle


        End If


    End Sub


End Class
