' Loads a customer order into the form, fills in derived on-screen data, and keeps line order and
' statistical totals in the database in step with the order. CargarDocumento takes the key in
' sItemBuscarKeyDown and fetches the PedClientes row. It fills the controls and backfills empty
' shipping, pickup and address text both on screen and in PedClientes. It then refreshes linked
' data, the rental check and pending amounts, and switches the toolbar to query mode.
' RenumerarLineas writes the grid's row order back to ConPedClientes. CalcularPartidasEstadisticas
' groups order lines by statistical item into PartEstad_Docu, writes a grand total to
' PartEstad_Total and copies weight, watts and pallets into the PedClientes header.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports System.Object

Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts

Imports Funciones.clsFunciones
Imports Auxiliares.clsAuxiliares
Imports Informes.clsInformes

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CargarDocumento()
        ' In VB a String compared with Nothing is also equal when it is "", so an empty key resets
        ' both navigation frames to their first page and then falls through to the clearing branch
        ' below.
        If sItemBuscarKeyDown = Nothing Then
            sItemBuscarKeyDown = ""
            NavigationFrameDetalle.SelectedPageIndex = 0
            NavigationFramePie.SelectedPageIndex = 0
        End If

        If sItemBuscarKeyDown <> "" Then
            Dim drFila As DataRowView

            ' With a key set, only query mode loads anything; in any other mode the call does
            ' nothing except clear the key at the end.
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' A Nothing dsDatos is taken as "order not found"; otherwise drFila is the
                ' matching row, and its index within the table is what CargarDatosNew uses to fill
                ' the form.
                obRegistros = objFunciones.ConsultarRegistroNew("PedClientes", "strNumPedido", sItemBuscarKeyDown, 1)
                If Not obRegistros.dsDatos Is Nothing Then
                    memObservaciones.Text = ""
                    'CONSULTA
                    iPos = obRegistros.dsDatos.Tables("PedClientes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "PedClientes", obRegistros.dsDatos, iPos)

                    ' Shipping text is only derived when the loaded order has none: column 1 of
                    ' the carrier's lookup row is shown and written back to PedClientes, so later
                    ' loads read it directly instead of deriving it again.
                    If txtEnvio.Text = "" Then
                        drFila = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                        If drFila Is Nothing Then
                            txtEnvio.Text = ""
                        Else
                            txtEnvio.Text = drFila.Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE PedClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If
                    ' Same backfill as shipping, using the pickup carrier lookup and the
                    ' strRecogida column.
                    If txtRecogida.Text = "" Then
                        drFila = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                        If drFila Is Nothing Then
                            txtRecogida.Text = ""
                        Else
                            txtRecogida.Text = drFila.Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE PedClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If
                    CargarDatosVinculados()
                    CtlBarraMtoGestion1.aceVinculos.Visible = True

                    ' The series is the first character of the document number, e.g. "A000123"
                    ' gives "A", and it drives the rental checkbox logic.
                    slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
                    ControlCheckAlquiler(slueSerie.EditValue)

                    ' Bank info is lookup column 1, passed through QuitarNulo, then three spaces,
                    ' then column 2.
                    drFila = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If drFila Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = objFunciones.QuitarNulo(drFila.Row.ItemArray(1))
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & drFila.Row.ItemArray(2)
                    End If

                    drFila = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If drFila Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else
                        ' An address already stored in the order is kept. Otherwise lookup columns
                        ' 1, 3, 4, 5 and 6 are joined with three spaces, skipping column 2, and
                        ' the result is saved to PedClientes.
                        If txtInfoDomicilio.Text = "" Then
                            txtInfoDomicilio.Text = objFunciones.QuitarNulo(drFila.Row.ItemArray(1))
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drFila.Row.ItemArray(3)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drFila.Row.ItemArray(4)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drFila.Row.ItemArray(5)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & drFila.Row.ItemArray(6)
                            objFunciones.ExecuteSql("UPDATE PedClientes SET strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    ' The counter key is "PEDIDOSVENTAS" followed by the year as an integer,
                    ' looked up in Contadores together with the current series.
                    lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(Me.slueSerie.EditValue), "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

                    'Asignar Dias Alquiler
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        ' Rental days count both ends, so a start and return two days apart give
                        ' DateDiff 2 + 1 = 3. Same-day rental gives 1.
                        If chkAlquiler.Checked Then
                            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                        End If
                    End If

                    ' Must run after CargarDatosNew, because it reads the customer code from
                    ' txtCodigo.
                    ComprobarPendientes()

                    ' The bar is only switched to query mode while the utilities action is hidden;
                    ' otherwise its current mode is left alone.
                    If Not CtlBarraMtoGestion1.aceUtilidades.Visible Then
                        CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    End If

                    VisualizacionBotonesBarra("CONSULTAS")
                    CtlBarraMtoGestion1.Visible = True
                    BloquearControlesCONSULTA(False)
                Else
                    ' Not found: the screen is cleared and the series and year are reset to "A"
                    ' and the current year, ready for a new search.
                    objMsgBoxVoz.Show("El Pedido no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    MostrarDetalles()
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now())
                End If
            End If
        Else
            If sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Pedido no Existe", False, False, False, "", "")
            ' Empty key: clear the form, put the bar in cancel mode, hide links and reload linked
            ' data with default series and year.
            objFunciones.BorrarPantalla(Me)
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            CtlBarraMtoGestion1.aceVinculos.Visible = False
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now())
            CargarDatosVinculados()
        End If
        ' Cleared on every path, so each key is consumed once and the next call starts from the
        ' empty-key branch unless a new key is set.
        sItemBuscarKeyDown = ""
    End Sub

    Private Sub ComprobarPendientes()
        Dim sSQL As String
        Dim dt As DataTable
        Dim drConsulta As DataRow

        ' Users flagged to hide prices or to see only their own documents never get the pending
        ' banner updated.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then Exit Sub
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then Exit Sub

        ' The customer code is appended unquoted, so it is used as a numeric comparison; only
        ' open, non-zero due amounts are summed.
        sSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes " &
               "WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue

        dt = objFunciones.LlenarDataTable(sSQL)
        ' A SUM with no GROUP BY returns one row even when nothing matches, with a NULL total,
        ' which QuitarNuloN turns into the value compared with zero here.
        If dt.Rows.Count > 0 Then
            drConsulta = dt.Rows(0)
            If objFunciones.QuitarNuloN(drConsulta("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                ' The caption shows the total rounded to two decimals with a euro sign; a zero
                ' total hides the banner and empties its caption.
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(objFunciones.QuitarNuloN(drConsulta("nTotalPendiente")), 2) & " €"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Per-column AllowEdit only has effect while the view itself is editable, which EditarColumnas
    ''' controls.
    ''' </summary>
    Private Sub MarcarColumnasEditables()
        GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True
    End Sub

    Private Sub EditarColumnas(bBloquear As Boolean)
        ' Despite the parameter name, passing True makes the whole grid editable and False makes
        ' it read-only.
        GridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim sSQL As String

        Dim Vista As GridView = GridDetallesView

        ' An empty grid returns here before the mode flag is reset, so bMoverLineasActivado stays
        ' as it was.
        If GridDetallesView.RowCount = 0 Then Exit Sub

        ' Renumbering only happens while line-moving mode is on; otherwise the call just ends the
        ' mode unless bNoSalirModo is set.
        If bMoverLineasActivado Then
            If GridDetallesView.RowCount > 30 Then AbrirFrmEspere()

            ' All lines of the document are zeroed first, so any database line not reached by the
            ' grid loop below is left at 0 instead of keeping an old number. An unsaved document
            ' is keyed by UsuarioNum instead of a document number.
            sSQL = "UPDATE ConPedClientes SET nNumLineaDocumento=0 WHERE strNumPedido='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
            objFunciones.ExecuteSql(sSQL)

            For i As Integer = 0 To GridDetallesView.RowCount - 1
                ' Moving focus is how the loop reads each row's nIdConPedCliente in display order;
                ' focus ends on the last row. Row i becomes line i + 1.
                Vista.FocusedRowHandle = i
                If txtNumeroDoc.Text <> "" Then
                    sSQL = "UPDATE ConPedClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConPedCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConPedCliente") & " AND strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                Else
                    sSQL = "UPDATE ConPedClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConPedCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConPedCliente") & " AND strNumPedido='" & Replace(objFunciones.UsuarioNum, "'", "''") & "'"
                End If

                objFunciones.ExecuteSql(sSQL)
            Next

            ' Passing bNoSalirModo = True keeps move mode and the toolbar as they are, so
            ' renumbering can be done without leaving the mode.
            If Not bNoSalirModo Then
                _imageHelper = Nothing
                CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
                CtlBarraMtoGestion1.aceMoverLineas.Visible = True
            End If

            If GridDetallesView.RowCount > 30 Then CerrarFrmEspere()
        End If

        If Not bNoSalirModo Then bMoverLineasActivado = False
    End Sub

    ''' <summary>
    ''' Totals are grouped by statistical item. Inner joins drop lines whose reference has no
    ''' article or whose article has no statistical item.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(sNumero As String)
        Dim sSQL As String
        Dim drConsulta As DataRow
        Dim drPartEstad As DataRow
        Dim dt As DataTable
        Dim dtPart As DataTable
        Dim fPeso As Single
        Dim fVolumen As Single
        Dim fPallets As Single
        Dim fVatios As Single
        Dim sNumeroSql As String = Replace(sNumero, "'", "''")

        ' The pallet term is quantity·b/(b+ε)², which is about quantity/b and 0 when b is 0. For
        ' example, 25 units at 10 per pallet give about 2.49999, rounded to 2. Rounding is applied
        ' to each group's sum.
        sSQL = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPedClientes.numImporte),2) AS Importe," &
               " ROUND(Sum(Articulos.numPeso*ConPedClientes.numCantidad),2) AS Peso," &
               " ROUND(Sum(Articulos.numVatios*ConPedClientes.numCantidad),2) AS Vatios," &
               " ROUND(Sum(ConPedClientes.numCantidad*Articulos.numVolumen),2) AS Volumen," &
               " ROUND(Sum(ConPedClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0)" &
               " As Pallets FROM (ConPedClientes INNER JOIN Articulos ON" &
               " ConPedClientes.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON" &
               " Articulos.strCdPartEstad = PartEstad.strCdPartEstad WHERE ConPedClientes.strNumPedido='" & sNumeroSql & "'" &
               " GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"

        dt = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            Dim sCampos As String
            Dim sValores As String
            For Each drConsulta In dt.Rows
            ' Each group is upserted into PartEstad_Docu: an existing row for this document, type
            ' 'Ped Ven' and item is updated, otherwise one is inserted.
            sSQL = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & sNumeroSql & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(drConsulta("strCdPartEstad")), "'", "''") & "'"
            dtPart = objFunciones.LlenarDataTable(sSQL)
            If dtPart.Rows.Count > 0 Then
                drPartEstad = dtPart.Rows(0)
                sCampos = "Importe = " & objFunciones.PuntosXComas(drConsulta("Importe"), False)
                sCampos = sCampos & ",Peso=" & objFunciones.PuntosXComas(drConsulta("Peso"), False)
                sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(drConsulta("Volumen"), False)
                sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(drConsulta("Pallets"), False)
                sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(drConsulta("Vatios"), False)

                sSQL = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & sNumeroSql & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(drConsulta("strCdPartEstad")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSQL)
            Else
                sCampos = "strNumDocumento"
                sValores = "'" & sNumeroSql & "'"

                sCampos = sCampos & ",sTipoDoc"
                sValores = sValores & ",'Ped Ven'"

                sCampos = sCampos & ",strCdPartEstad"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drConsulta("strCdPartEstad")), "'", "''") & "'"

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drConsulta("strDescripcion")), "'", "''") & "'"

                sCampos = sCampos & ",Importe"
                sValores = sValores & "," & objFunciones.PuntosXComas(drConsulta("Importe"), False)

                sCampos = sCampos & ",Peso"
                sValores = sValores & "," & objFunciones.PuntosXComas(drConsulta("PESO"), False)

                sCampos = sCampos & ",Volumen"
                sValores = sValores & "," & objFunciones.PuntosXComas(drConsulta("Volumen"), False)

                sCampos = sCampos & ",Pallets"
                sValores = sValores & "," & objFunciones.PuntosXComas(drConsulta("Pallets"), False)

                sCampos = sCampos & ",Vatios"
                sValores = sValores & "," & objFunciones.PuntosXComas(drConsulta("Vatios"), False)

                sSQL = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSQL)
            End If
            ' Weight, watts, volume and pallets accumulate across groups; Importe is stored per
            ' group only and is not totalled. The Single accumulators start at 0.
            fVatios = fVatios + objFunciones.QuitarNuloN(drConsulta("Vatios"))
            fPeso = fPeso + objFunciones.QuitarNuloN(drConsulta("PESO"))
            fVolumen = fVolumen + objFunciones.QuitarNuloN(drConsulta("Volumen"))
            fPallets = fPallets + objFunciones.QuitarNuloN(drConsulta("Pallets"))
            Next

            ' Only weight and watts are rounded again; volume and pallets stay as the sum of the
            ' already rounded group values.
            fPeso = objFunciones.Redondear(fPeso, 2)
            fVatios = objFunciones.Redondear(fVatios, 2)

            ' AccionPartEstadTotal decides between insert ("I") and update ("U"); any other result
            ' leaves PartEstad_Total untouched. The total row carries no amount and no item code.
            Select Case AccionPartEstadTotal(sNumero, "Ped Ven")
                Case "I"
                    sCampos = "strNumDocumento"
                    sValores = "'" & sNumeroSql & "'"

                    sCampos = sCampos & ",sTipoDoc"
                    sValores = sValores & ",'Ped Ven'"

                    sCampos = sCampos & ",Peso"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fPeso, False)

                    sCampos = sCampos & ",Vatios"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fVatios, False)

                    sCampos = sCampos & ",Volumen"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fVolumen, False)

                    sCampos = sCampos & ",Pallets"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fPallets, False)

                    sSQL = "INSERT INTO PartEstad_Total (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSQL)

                Case "U"
                    sCampos = "Peso=" & objFunciones.PuntosXComas(fPeso, False)
                    sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(fVolumen, False)
                    sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(fPallets, False)
                    sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(fVatios, False)

                    sSQL = "UPDATE PartEstad_Total SET " & sCampos & " WHERE strNumDocumento='" & sNumeroSql & "' AND sTipoDoc='Ped Ven'"
                    objFunciones.ExecuteSql(sSQL)
            End Select

            ' The screen fields are only refreshed when the document had grouped lines.
            txtPeso.EditValue = fPeso
            txtBultos.EditValue = fPallets
            txtTotVatios.EditValue = fVatios
        End If

        ' This runs even when no lines were found, so the header's watts, weight and bundles are
        ' then written as 0.
        sSQL = "UPDATE PedClientes SET numVatios=" & objFunciones.PuntosXComas(fVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(fPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(fPallets, False) & " WHERE strNumPedido='" & sNumeroSql & "'"
        objFunciones.ExecuteSql(sSQL)
    End Sub
End Class
