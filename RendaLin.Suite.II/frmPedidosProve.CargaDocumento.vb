' Part of the supplier purchase-order form: it loads an order into the screen, keeps the order's
' line grid editable and renumbered, and recomputes per-order statistics. CargarDocumento reads
' the shared search key in clsFunciones.sItemBuscarKeyDown and either shows the matching
' PedProveedores record or clears the screen, then empties the key so the next load starts fresh.
' While loading it fills shipping, pickup, bank and address texts from the lookup editors and
' writes some of them back to PedProveedores, then shows the supplier's outstanding balance
' through ComprobarPendientes. RenumerarLineas and CalcularPartidasEstadisticas both write
' straight to the database with SQL built from the current document number.
Imports System.Threading.Thread
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports Google.Apis.Drive.v3.Data
Imports Funciones

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CargarDocumento()

        ' A Nothing key is first turned into an empty string, and both navigation frames go back
        ' to their first page; the empty key then takes the clear-screen branch below.
        If clsFunciones.sItemBuscarKeyDown = Nothing Then
            clsFunciones.sItemBuscarKeyDown = ""
            NavigationFrameDetalle.SelectedPageIndex = 0
            NavigationFramePie.SelectedPageIndex = 0
        End If

        If clsFunciones.sItemBuscarKeyDown <> "" Then
            ' An order is only looked up while the toolbar is in CONSULTAS mode; in any other mode
            ' nothing is loaded, but the key is still emptied at the end.
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then

                obRegistros = objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", clsFunciones.sItemBuscarKeyDown, 1)


                ' A missing dataset means no order matched the number, which sends control to the
                ' "does not exist" branch.
                If Not obRegistros.dsDatos Is Nothing Then
                    '' cargar 
                    memObservaciones.Text = ""
                    ' The index of the matched row within its table is what CargarDatosNew takes
                    ' to know which row to copy onto the form.
                    iPos = obRegistros.dsDatos.Tables("PedProveedores").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "PedProveedores", obRegistros.dsDatos, iPos)
                    '' 20/11/2013
                    If txtEnvio.Text = "" Then
                        ' When the loaded order has no shipping text, it is taken from column 1 of
                        ' the selected carrier's lookup row and saved to strEnvio, so later loads
                        ' find it already filled.
                        Dim dr = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                        If dr Is Nothing Then
                            txtEnvio.Text = ""
                        Else
                            txtEnvio.Text = CType(dr, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE PedProveedores SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If
                    ' Same fallback as for shipping, using the pickup carrier lookup and the
                    ' strRecogida field.
                    If txtRecogida.Text = "" Then
                        Dim dr = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                        If dr Is Nothing Then
                            txtRecogida.Text = ""
                        Else
                            txtRecogida.Text = CType(dr, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE PedProveedores SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If
                    ' Runs after the header fields are loaded, since the linked data is read for
                    ' the order now on screen.
                    CargarDatosVinculados()
                    CtlBarraMtoGestion1.aceVinculos.Visible = True

                    '' Si no lo hacemos así pierde el foco a Serie, y por tanto la referencia al cambiarlo en aplicar filtro si se recarga la pantalla. Pasa con los grid y no debería.
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)

                    ' The series is set from the first character of the document number, e.g.
                    ' "B0012" gives "B", and the rental checkbox is then adjusted from that
                    ' series.
                    ControlCheckAlquiler(slueSerie.EditValue)
                    '' Nombre entidad bancaria
                    Dim dr1 = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    ' The bank text joins columns 1 and 2 of the bank lookup row with three
                    ' spaces; with no bank selected it is blanked.
                    If dr1 Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = CType(dr1, DataRowView).Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(dr1, DataRowView).Row.ItemArray(2)
                    End If
                    '' Domicilio de envio
                    Dim dr2 = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    ' With no delivery address selected the text is blanked; otherwise it is built
                    ' only when still empty, so a saved address is never overwritten.
                    If dr2 Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else
                        '' Solo asignar si no lo esta ya hecho!!
                        If txtInfoDomicilio.Text = "" Then
                            ' The address text joins lookup columns 1, 3, 4, 5 and 6 with three
                            ' spaces each, and is then saved to strDomicilio.
                            txtInfoDomicilio.Text = CType(dr2, DataRowView).Row.ItemArray(1)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, DataRowView).Row.ItemArray(3)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, DataRowView).Row.ItemArray(4)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, DataRowView).Row.ItemArray(5)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, DataRowView).Row.ItemArray(6)
                            objFunciones.ExecuteSql("UPDATE PedProveedores SET strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    '' Visualziar Ult.Número - Sólo a modo informativo
                    lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), 1)
                    '' Calcular días de Alquiler
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        ' Rental days count both ends: from the 1st to the 3rd, DateDiff gives 2
                        ' and the +1 makes it 3. The value is only set when the rental box is
                        ' checked.
                        If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    End If
                    ' Called after the header is loaded because it reads the supplier code from
                    ' txtCodigo.
                    ComprobarPendientes()
                    '' 4/12/2013 
                    '' alquiler es status diferente...
                    If CtlBarraMtoGestion1.aceUtilidades.Visible = False Then CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    ' The toolbar mode is only changed when the utilities action is hidden, but
                    ' button visibility is refreshed for CONSULTAS in every case.
                    VisualizacionBotonesBarra("CONSULTAS")

                    CtlBarraMtoGestion1.Visible = True
                    BloquearControlesCONSULTA(False)
                Else
                    ' Not found: warn, clear the form, show the details page and set defaults of
                    ' series "A", the current year and focus on the supplier code.
                    objMsgBoxVoz.Show("El Pedido no Existe")
                    objFunciones.BorrarPantalla(Me)
                    Call MostrarDetalles()
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)
                    txtCodigo.Focus()
                End If
            End If
        Else

            If clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Pedido no Existe")
            End If
            ' Empty key: clear the form, cancel the toolbar mode, hide the links action and reset
            ' series and year before reloading linked data.
            objFunciones.BorrarPantalla(Me)
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            CtlBarraMtoGestion1.aceVinculos.Visible = False
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CargarDatosVinculados()
            txtCodigo.Focus()
        End If
        ' Emptying the shared key here means every call to CargarDocumento uses the key only once.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub


    ''' <summary>
    ''' Shows the supplier's total outstanding due amount in a banner; it does nothing for users who
    ''' may not see prices or for users with the SoloDocusUsu setting.
    ''' </summary>
    Private Sub ComprobarPendientes()

        '' No ver precios
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then Exit Sub

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then Exit Sub

        ' Only due entries that are still flagged pending and have a non-zero pending amount for
        ' the supplier in txtCodigo are summed.
        Dim sSql$ = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & txtCodigo.EditValue
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtDatos.Rows.Count > 0 Then
            Dim dr As DataRow : dr = dtDatos.Rows(0)
            ' The sum goes through QuitarNuloN before the zero test; a zero result hides the
            ' banner and empties its caption, otherwise the rounded amount is shown in euros.
            If objFunciones.QuitarNuloN(dr("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(objFunciones.QuitarNuloN(dr("nTotalPendiente"))) & " €"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Allows editing of the listed detail columns only; these per-column settings take effect only
    ''' while the view as a whole is editable, which EditarColumnas controls.
    ''' </summary>
    Private Sub MarcarColumnasEditables()
        GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("numCoste").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("numDto").OptionsColumn.AllowEdit() = True

        GridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit() = True

        GridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit() = True

        GridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit() = True
        GridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit() = True
    End Sub

    Private Sub EditarColumnas(bBloquear As Boolean)
        ' Passing True makes the whole detail view editable and False makes it read-only.
        GridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

    ''' <summary>
    ''' Writes the current grid order into nNumLineaDocumento, numbering from 1, but only while line
    ''' moving is active. Unless bNoSalirModo is True, it also leaves line-move mode afterwards.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim sSql As String
        If GridDetallesView.RowCount = 0 Then Exit Sub

        Dim g As GridView : g = GridDetallesView
        Dim n As Integer

        If bMoverLineasActivado Then

            If GridDetallesView.RowCount > 30 Then
                AbrirFrmEspere()
            End If

            ' All lines of the order are reset to 0 first; an order not yet numbered uses
            ' UsuarioNum as its strNumPedido, and the same fallback is used in the loop.
            sSql = "UPDATE ConPedProveedores Set nNumLineaDocumento=0 WHERE strNumPedido='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)

            For n = 0 To GridDetallesView.RowCount - 1
                g.FocusedRowHandle = n
                If txtNumeroDoc.Text <> "" Then
                    sSql = "UPDATE ConPedProveedores SET nNumLineaDocumento=" & n + 1 & " WHERE nIdConPedProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConPedProve") & " AND strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                Else
                    sSql = "UPDATE ConPedProveedores SET nNumLineaDocumento=" & n + 1 & " WHERE nIdConPedProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConPedProve") & " AND strNumPedido='" & objFunciones.UsuarioNum & "'"
                End If
                objFunciones.ExecuteSql(sSql)
            Next
            ' On leaving move mode the image helper is released and the toolbar shows the
            ' move-lines action again in place of multi-selection.
            If bNoSalirModo = False Then
                _imageHelper = Nothing
                CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
                CtlBarraMtoGestion1.aceMoverLineas.Visible = True
            End If

            If GridDetallesView.RowCount > 20 Then
                CerrarFrmEspere()
            End If
        End If

        If bNoSalirModo = False Then
            bMoverLineasActivado = False
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the order's statistics per statistical item code, stores them in PartEstad_Docu
    ''' and PartEstad_Total under type 'Ped Com', and copies the totals to the form and the
    ''' PedProveedores header.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        Dim nVatios As Single, nPeso As Single, nVolumen As Single, nPallets As Single

        ' The inner joins leave out order lines whose article is missing or has no matching
        ' statistical code. For pallets, quantity*b/(b+0.00001)/(b+0.00001) is about quantity/b,
        ' and 0 when b is 0: 120 units at 40 per pallet rounds to 3.
        Dim sSql As String = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, " &
            "ROUND(Sum(ConPedProveedores.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConPedProveedores.numCantidad),2) AS Peso, " &
            "ROUND(Sum(Articulos.numVatios*ConPedProveedores.numCantidad),2) AS Vatios, ROUND(Sum(ConPedProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " &
            "ROUND(Sum(ConPedProveedores.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " &
            "FROM (ConPedProveedores INNER JOIN Articulos ON ConPedProveedores.strReferencia = Articulos.strReferencia) " &
            "INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad " &
            "WHERE ConPedProveedores.strNumPedido='" & Replace(sNumero, "'", "''") & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtDatos.Rows.Count > 0 Then
            For Each dr As DataRow In dtDatos.Rows
            ' For each code an existing PartEstad_Docu row is updated, otherwise one is inserted,
            ' so each code has one row per order.
            sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Com' AND strCdPartEstad='" & dr("strCdPartEstad") & "'"
            Dim dtDatos2 As DataTable = objFunciones.LlenarDataTable(sSql)
            If dtDatos2.Rows.Count > 0 Then
                Dim dr2 As DataRow : dr2 = dtDatos2.Rows(0)
                ' Each number goes through PuntosXComas before it is put into the SQL text.
                Dim sCampos As String = "Importe = " & objFunciones.PuntosXComas(dr("Importe"), False)
                sCampos = sCampos & ",Peso=" & objFunciones.PuntosXComas(dr("Peso"), False)
                sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(dr("Volumen"), False)
                sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(dr("Pallets"), False)
                sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(dr("Vatios"), False)
                sSql = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Com' AND strCdPartEstad='" & dr("strCdPartEstad") & "'"
                objFunciones.ExecuteSql(sSql)
            Else
                Dim sCampos As String, sValores As String
                sCampos = "strNumDocumento"
                sValores = "'" & Replace(sNumero, "'", "''") & "'"
                sCampos = sCampos & ",sTipoDoc"
                sValores = sValores & ",'Ped Com'"
                sCampos = sCampos & ",strCdPartEstad"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(dr("strCdPartEstad")) & "'"
                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(dr("strDescripcion")), "'", "''") & "'"

                sCampos = sCampos & ",Importe"
                sValores = sValores & "," & objFunciones.PuntosXComas(dr("Importe"), False)
                sCampos = sCampos & ",Peso"
                sValores = sValores & "," & objFunciones.PuntosXComas(dr("PESO"), False)
                sCampos = sCampos & ",Volumen"
                sValores = sValores & "," & objFunciones.PuntosXComas(dr("Volumen"), False)
                sCampos = sCampos & ",Pallets"
                sValores = sValores & "," & objFunciones.PuntosXComas(dr("Pallets"), False)
                sCampos = sCampos & ",Vatios"
                sValores = sValores & "," & objFunciones.PuntosXComas(dr("Vatios"), False)

                sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
            End If
            ' Running totals add up each code's watts, weight, volume and pallets; the amount is
            ' stored per code but not added to the totals.
            nVatios = nVatios + objFunciones.QuitarNuloN(dr("Vatios"))
            nPeso = nPeso + objFunciones.QuitarNuloN(dr("PESO"))
            nVolumen = nVolumen + objFunciones.QuitarNuloN(dr("Volumen"))
            nPallets = nPallets + objFunciones.QuitarNuloN(dr("Pallets"))
            Next

            ' Only weight and watts are rounded to 2 decimals here; volume and pallets are saved
            ' as summed.
            nPeso = objFunciones.Redondear(nPeso, 2)

            nVatios = objFunciones.Redondear(nVatios, 2)

            ' AccionPartEstadTotal chooses between inserting ("I") and updating ("U") the order's
            ' total row; any other result leaves PartEstad_Total unchanged.
            Select Case AccionPartEstadTotal(sNumero, "Ped Com")
                Case "I"
                    Dim sCampos As String, sValores As String
                    sCampos = "strNumDocumento"
                    sValores = "'" & Replace(sNumero, "'", "''") & "'"
                    sCampos = sCampos & ",sTipoDoc"
                    sValores = sValores & ",'Ped Com'"

                    sCampos = sCampos & ",Peso"
                    sValores = sValores & "," & objFunciones.PuntosXComas(nPeso, False)
                    sCampos = sCampos & ",Vatios"
                    sValores = sValores & "," & objFunciones.PuntosXComas(nVatios, False)
                    sCampos = sCampos & ",Volumen"
                    sValores = sValores & "," & objFunciones.PuntosXComas(nVolumen, False)
                    sCampos = sCampos & ",Pallets"
                    sValores = sValores & "," & objFunciones.PuntosXComas(nPallets, False)

                    sSql = "INSERT INTO PartEstad_Total (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)

                Case "U"
                    Dim sCampos As String
                    sCampos = "Peso=" & objFunciones.PuntosXComas(nPeso, False)
                    sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(nVolumen, False)
                    sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(nPallets, False)
                    sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(nVatios, False)

                    sSql = "UPDATE PartEstad_Total SET " & sCampos & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Com'"
                    objFunciones.ExecuteSql(sSql)
            End Select

            ' The form fields are only refreshed when the order had statistics rows.
            txtPeso.EditValue = nPeso
            txtBultos.EditValue = nPallets
            txtTotVatios.EditValue = nVatios
        End If

        ' This header update runs even when no rows were found, in which case the Single totals
        ' keep their default of 0 and zeros are written.
        sSql = "UPDATE PedProveedores SET numVatios=" & objFunciones.PuntosXComas(nVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(nPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(nPallets, False) & " WHERE strNumPedido='" & Replace(sNumero, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

    End Sub

End Class
