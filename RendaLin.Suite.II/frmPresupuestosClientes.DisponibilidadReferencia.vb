' Covers the customer quote form's grid editing shortcuts, copying a customer's current name onto
' all of that customer's documents, a per-day rental availability check for one reference in one
' warehouse, and importing lines from other documents. The availability check relies on
' CrearColumnnasDisponibilidadReferencia having run first, because that method builds dtDispo and
' loads bNoCalcuPresuDispoActual, and both are read here. AnalizarDisponibilidadReferencia fills
' dtDispo and binds it to grdDisponibilidad. The grid's RowCellStyle, CustomUnboundColumnData and
' DoubleClick handlers then colour the quantities, choose the status icon and open a
' multi-warehouse view.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Fields
Imports Funciones
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.LookAndFeel

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon.Internal

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Saves the cell's display text in the shared sAntiguoValor before the value changes. Outside
    ''' the auto-filter row, lookup, date and boolean columns get an Enter keystroke through
    ''' SendKeys, so the editor closes as soon as a choice is made.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging
        sAntiguoValor = gridDetallesView.GetFocusedDisplayText

        If Not gridDetallesView.OptionsView.ShowAutoFilterRow Then
            Try
                ' A column with no ColumnEdit throws here, and the empty Catch swallows it, so
                ' such columns fall through to the type check below.
                If gridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                Case GetType(System.DateTime), GetType(System.Boolean)
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub


    Private Sub nbActuNomCliente_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbActuNomCliente.ElementClick
        Dim sSql As String
        Dim RespuestaMsgbox As MsgBoxResult
        Dim sNomCliente As String

        ' A code of 0 means no customer is loaded, so there is nothing to unify.
        If txtCodigo.EditValue = 0 Then Exit Sub

        ' Unifying is allowed only in CONSULTAS mode, so no edit in progress is overwritten by the
        ' reload at the end.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If

        RespuestaMsgbox = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If RespuestaMsgbox = vbNo Then Exit Sub

        sNomCliente = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Cadena, "")
        ' Single quotes are doubled so the name can sit inside the SQL literals below; for example
        ' L'ESQUINA becomes L''ESQUINA.
        sNomCliente = Replace(sNomCliente, "'", "''")

        ' Five separate statements update quotes, orders, delivery notes, invoices and due dates
        ' in that order. VtosClientes names its column strNombre rather than strNomCliente.
        sSql = "UPDATE PreClientes SET strNomCliente='" & sNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE PedClientes SET strNomCliente='" & sNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE AlbClientes SET strNomCliente='" & sNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE FacClientes SET strNomCliente='" & sNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE VtosClientes SET strNombre='" & sNomCliente & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sSql)

        ' The shared search key is set to the current document number before CargarDocumento
        ' reloads the form, so the updated name is shown.
        clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        Application.DoEvents()

        CargarDocumento()
    End Sub

    Private Sub cmdAnularBanco_Click(sender As Object, e As EventArgs) Handles cmdAnularBanco.Click
        ' Clearing the bank sets the lookup to 0 rather than Nothing and empties the text beside
        ' it.
        slueIdBanco.EditValue = 0
        txtInfoBanco.Text = ""
    End Sub


    Private Sub slueAlmacen_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        ' When the warehouse popup closes, the focused row's numCdAlmacen becomes the shared
        ' nIdAlmacen and the check reruns with the form's reference, dates and quantity.
        nIdAlmacen = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, nIdAlmacen)
    End Sub


    ''' <summary>
    ''' Returns True when at least one day from start to end, both included, leaves negative
    ''' availability. Returns False when the check is turned off in configuration, the document is
    ''' not a rental, a date is missing, the article has bNoControlDispo set, or every day is
    ''' covered. With bUtilizarRejilla False, days that have movement rows are not added to the grid
    ''' and the grid is not refreshed, but days without movements are still added.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, sFechaInicio As Date, sFechaFin As Date, nCanti As Single, nAlma As Integer, Optional bUtilizarRejilla As Boolean = True) As Boolean
        Dim RdoFecha As DataTable
        Dim sOrden As String
        Dim Fecha As Date
        Dim Rwt As DataRow
        Dim nStock As Single
        Dim nRepa As Single
        Dim nAgen As Single
        Dim nDispo As Single
        Dim bNoControlarDispo As Boolean

        AnalizarDisponibilidadReferencia = False
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then Exit Function

        If chkAlquiler.Checked = False Then Exit Function

        ' The OK button is shown once the configuration and rental checks pass, even if the dates
        ' then turn out to be missing.
        btnOK.Visible = True

        ' Each call starts with an empty dtDispo, so rows never pile up across calls.
        dtDispo.Clear()

        ' TRATAMOS DE CONTROLAR LAS FECHAS
        If Not IsDate(sFechaInicio) Or Not IsDate(sFechaFin) Or sFechaInicio = Date.MinValue Or sFechaFin = Date.MinValue Then
            ' A date left at Date.MinValue counts as missing. The grid is hidden and the result
            ' stays False.
            grdDisponibilidad.Visible = False
            Exit Function
        End If
        bNoControlarDispo = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, NumTipoDato.Cadena, NumTipoDato.Logico, "")

        If bNoControlarDispo = True Then
            Exit Function
        End If

        ' Converting to text and back drops the time of day, so the tick loop starts and ends at
        ' midnight.
        sFechaInicio = Format$(sFechaInicio, "dd/MM/yyyy")
        sFechaFin = Format$(sFechaFin, "dd/MM/yyyy")


        nIdAlmacen = nAlma


        'Recorremos las Fechas que comprenden el Alquiler
        Dim nPasoDia As Long = sFechaInicio.AddDays(1).Ticks - sFechaInicio.Ticks
        ' nPasoDia is exactly one day in ticks. From 01/03 to 03/03 the loop runs three times; if
        ' the end date comes before the start, it does not run at all.
        For nTicks As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step nPasoDia
            Dim nPre As Integer
            Dim nPed As Integer
            Dim nAlq As Integer
            Dim nAlqProve As Integer
            Dim nPediPro As Integer

            Fecha = New Date(nTicks)

            ' Both queries add up, for this single day, the quoted, ordered, rented,
            ' supplier-ordered and supplier-rented amounts of the reference in the warehouse. The
            ' first query counts only rows with sDispo='SI'; the second counts every row.
            If bNoCalcuPresuDispoActual = False Then
                sOrden = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) " &
              "AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve FROM ControlDisponibles " &
             "WHERE fecFecha >='" & Format$(Fecha, "dd/MM/yyyy") & "' AND fecFecha<='" & Format$(Fecha, "dd/MM/yyyy") & "' " &
             "AND strReferencia='" & Replace(sRef, "'", "''") & "' AND sDispo='SI' AND nIdAlmacen=" & nAlma &
            " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            Else
                sOrden = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) " &
             "AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve FROM ControlDisponibles " &
            "WHERE fecFecha >='" & Format$(Fecha, "dd/MM/yyyy") & "' AND fecFecha<='" & Format$(Fecha, "dd/MM/yyyy") & "' " &
            "AND strReferencia='" & Replace(sRef, "'", "''") & "' AND nIdAlmacen=" & nAlma &
           " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            End If
            ' Grouping by warehouse and date, with one warehouse and one date filtered, yields at
            ' most one row, so only Rows(0) is read.
            RdoFecha = objFunciones.LlenarDataTable(sOrden)
            If RdoFecha.Rows.Count > 0 Then
                Rwt = RdoFecha.Rows(0)

                'VAMOS A LEER EN QUE ALMACENES FALTA LA REFERENCIA
                nStock = objFunciones.Vinculo("Almacen" & Rwt("nIdAlmacen"), "numStock", "IdArticulo", sRef, NumTipoDato.Cadena, NumTipoDato.Numerico, "")
                nRepa = objFunciones.Vinculo("Almacen" & Rwt("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, NumTipoDato.Cadena, NumTipoDato.Numerico, "")
                nAgen = objFunciones.Vinculo("Almacen" & Rwt("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Cadena, NumTipoDato.Numerico, "")

                If bNoCalcuPresuDispoActual = False Then
                    ' Worked example: stock 10, repairs 1, agenda 0, quoted 2, ordered 3, rented
                    ' 1, supplier ordered 0, supplier rented 2, requested 4 gives
                    ' 10-1-0-2-3-1+0+2-4 = 1.
                    nDispo = nStock - nRepa - nAgen - Rwt("nPre") - Rwt("nPed") - Rwt("nAlq") + Rwt("nPediProve") + Rwt("nAlquiProve") - nCanti
                Else
                    ' In this mode quoted amounts do not reduce availability, so the same example
                    ' gives 3.
                    nDispo = nStock - nRepa - nAgen - Rwt("nPed") - Rwt("nAlq") + Rwt("nPediProve") + Rwt("nAlquiProve") - nCanti
                End If

                ' Zero counts as available: the row gets the completed icon and the result is not
                ' set to True.
                If nDispo >= 0 Then
                    If bUtilizarRejilla Then dtDispo.Rows.Add(Rwt("fecFecha"), nStock, My.Resources.Completado, nDispo, Rwt("nPre"), Rwt("nPed"), Rwt("nAlq"), Rwt("nPediProve"), Rwt("nAlquiProve"), Rwt("nIdAlmacen"))
                Else
                    If bUtilizarRejilla Then dtDispo.Rows.Add(Rwt("fecFecha"), nStock, My.Resources.NoDisponibles, nDispo, Rwt("nPre"), Rwt("nPed"), Rwt("nAlq"), Rwt("nPediProve"), Rwt("nAlquiProve"), Rwt("nIdAlmacen"))
                    ' A single short day makes the whole result True. The loop keeps going so that
                    ' every day is still listed.
                    AnalizarDisponibilidadReferencia = True
                End If

            Else

                ' With no movements that day, availability is stock minus repairs, agenda and the
                ' requested quantity, and the movement columns are filled with zeros.
                nStock = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, NumTipoDato.Cadena, NumTipoDato.Numerico, "")
                nRepa = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, NumTipoDato.Cadena, NumTipoDato.Numerico, "")
                nAgen = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Cadena, NumTipoDato.Numerico, "")
                nDispo = nStock - nRepa - nAgen - nCanti
                dtDispo.Rows.Add(Fecha, nStock, My.Resources.Completado, nDispo, 0, 0, 0, 0, 0, nAlma)
                If nDispo < 0 Then
                    AnalizarDisponibilidadReferencia = True
                End If

            End If

        Next

        If bUtilizarRejilla Then
            ' The warehouse column is given the Almacenes codes and names, so nIdAlmacen is shown
            ' against warehouse names.
            grdDisponibilidad.DataSource = dtDispo
            sOrden = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sOrden, CType(grdDisponibilidadView, DevExpress.XtraGrid.Views.Grid.GridView), "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)


            ' Rows are grouped and expanded by warehouse only in the mode that leaves quotes out
            ' of the calculation.
            If bNoCalcuPresuDispoActual Then
                objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen", False, 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If

            ' An empty result, for example an end date before the start date, hides the grid.
            If grdDisponibilidadView.RowCount = 0 Then
                grdDisponibilidad.Visible = False
            Else
                grdDisponibilidad.Visible = True
            End If

            grdDisponibilidadView.BestFitColumns()
        End If

    End Function


    ''' <summary>
    ''' Each entry in sDatosGridView gives a caption, field name, width and type for one column of
    ''' dtDispo. The ConfiguracionGeneral row with Id 1 supplies the flag that decides which query
    ''' and formula the analysis uses.
    ''' </summary>
    Private Sub CrearColumnnasDisponibilidadReferencia()
        Dim DS As DataSet

        'CREAMOS LA TABLA TEMPORAL
        DS = New DataSet


        Dim oDisello As New Funciones.DiseñoGrid
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Logico, "")

        oDisello.sDatosGridView = {{"Fecha", "fecFecha", "70", "Fecha"}, {"ST", "nStock", "40", "Entero"},
                                   {" ", "imgNoDisponibles", "25", "Object"}, {"DIS.", "nDispo", "50", "Entero"},
                                   {"Pre.", "nPre", "50", "Entero"}, {"Ped.", "nPed", "50", "Entero"},
                                   {"Alq.", "nAlq", "50", "Entero"}, {"Ped. P", "nPediProve", "60", "Entero"},
                                   {"Alq. P", "nAlquiProve", "60", "Entero"}, {"Almacen", "nIdAlmacen", "140", "Entero"}}

        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdDisponibilidad, grdDisponibilidadView, oDisello.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, True, False)

        DS.Tables.Add(dtDispo)
        grdDisponibilidadView.OptionsView.ShowViewCaption = False

        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        grdDisponibilidadView.BestFitColumns()
    End Sub


    ''' <summary>
    ''' The nDispo column is red on white when negative, black on yellow at zero and white on green
    ''' when positive; nDispoMasDevol shows negatives as white on red. The numeric block runs last
    ''' and can override these colours: a zero in a numeric column gets its text colour set to its
    ''' background, so a yellow zero becomes invisible.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim View As GridView
        Dim nDisponible As Integer

        View = sender

        If e.Column.FieldName = "nDispo" Then
            nDisponible = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))
            If nDisponible < 0 Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Red
            End If

            If nDisponible = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If

            If nDisponible > 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "nDispoMasDevol" Then
            nDisponible = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))
            If nDisponible < 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

            If nDisponible = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If

            If nDisponible > 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' When quotes are left out of availability, nPre is highlighted in gold so the quoted
        ' amounts stand out.
        If bNoCalcuPresuDispoActual = True Then
            If e.Column.FieldName = "nPre" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        Select Case e.Column.ColumnType
            Case GetType(System.Single), GetType(System.Double), GetType(System.Decimal), GetType(System.Int32)
                If Not e.Column.ColumnType = GetType(System.String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        If e.CellValue < 0 Then
                            ' Under the Sharpness palette a negative cell also gets a white
                            ' background, so the red text can be read.
                            If Not UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            End If

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The status icon is worked out from each source row's nDispo: below zero gives
    ''' MarcaNoDisponible, zero or more gives Completado. Any failure, such as a missing nDispo
    ''' column, is swallowed and leaves the cell empty.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim View As GridView

        View = sender

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) < 0 Then
                        e.Value = MarcaNoDisponible()
                    End If

                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) >= 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only a double-click on the icon column opens the availability view for every warehouse. It
    ''' is skipped when the reference is "." or the document is not a rental. The dialog is modal
    ''' and is disposed once it closes.
    ''' </summary>
    Private Sub grdDisponibilidadView_DoubleClick(sender As Object, e As EventArgs) Handles grdDisponibilidadView.DoubleClick
        Dim View As GridView
        Dim sCampo As String
        Dim oControlesDispo As frmDisponibilidadMultiAlmacen

        View = sender

        If View.IsFocusedView Then
            sCampo = View.FocusedColumn.FieldName

            Select Case sCampo
                Case "imgNoDisponibles"
                    If txtReferencia.Text = "." Then Exit Sub
                    If chkAlquiler.Checked = False Then Exit Sub
                    oControlesDispo = New frmDisponibilidadMultiAlmacen
                    oControlesDispo.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue)
                    oControlesDispo.ShowDialog()
                    oControlesDispo.Dispose()

            End Select
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImportarLineas() Handles CtlBarraMtoGestion1.ClickImportarLineas
        Dim sSql As String
        Dim RespuestaMsgbox As MsgBoxResult
        Dim frm As frmImportarLineas
        Dim sNumDoc As String

        RespuestaMsgbox = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
        If RespuestaMsgbox = vbNo Then Exit Sub
        ' A document that has no number yet falls back to UsuarioNum, and that value is used to
        ' select the lines to reprice afterwards.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        frm = New frmImportarLineas

        RespuestaMsgbox = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Presupuesto Actúal?", False, True, False, "", "")
        If RespuestaMsgbox = vbYes Then
            frm.bUsarFechasDocActual = True
        End If
        ' The import form is given the text box value as it stands, even when it is empty and
        ' sNumDoc fell back to UsuarioNum.
        frm.strNumeroDoc = txtNumeroDoc.Text

        frm.sTabla = "PreClientes"
        frm.sNombreCampoDocu = "strNumPresupuesto"
        frm.sIdLineaCon = "nIdConPreCliente"
        frm.numPrecioDoc = "numPrecio"
        frm.sTipoDoc = "Presupuesto Venta"
        frm.sTablaCon = "ConPreClientes"
        frm.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked Then
            frm.fInicio = dtFechaInicio.EditValue
            frm.ffin = dtFechaDevol.EditValue
            frm.bAlquiler = chkAlquiler.Checked
            ' The coefficient counts both ends, so a rental from the 1st to the 5th gives 4+1 = 5.
            frm.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        frm.ShowDialog()

        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, " &
                "numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " &
                "FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'"


        ' After the dialog closes, the document's ConPreClientes lines are repriced, then the
        ' details and totals are refreshed in that order.
        RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", sNumDoc, "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        MostrarTotales()
    End Sub


    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        ' The carrier name is copied from the focused row as the popup is about to close, so the
        ' text box always matches the last choice.
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

End Class
