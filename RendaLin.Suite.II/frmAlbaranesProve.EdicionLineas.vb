' Supports the line grid of a supplier delivery note form. The code shows a supplier's pending due
' amount, opens grid columns for editing, and validates an edited line before posting its stock
' movement and price recalculation. It also renumbers lines after they are reordered, rebuilds
' weight, wattage, volume and pallet statistics per category, and toggles toolbar controls by
' mode. The line-edit and renumbering routines address the note by txtNumeroDoc and fall back to
' objFunciones.UsuarioNum while it is empty, so a note still being created is stored under that
' number. An edited line flows from the grid row into ConAlbProveedores and then into the totals;
' statistics flow from ConAlbProveedores and Articulos into PartEstad_Docu, PartEstad_Total and
' AlbProveedores.
Imports Funciones.modFunciones
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the sum of still-pending due amounts for the supplier in txtCodigo on the
    ''' nbInfoPendientes item, or hides the item when that sum is zero.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim strSQLPend As String
        Dim dtPendientes As DataTable
        Dim drPendientes As DataRow
        Dim nCodigo As Long
        ' Users barred from seeing prices, or limited to their own documents, never get the
        ' banner, and it keeps whatever state it had.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then Exit Sub
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then Exit Sub
        ' A blank or non-numeric supplier code leaves the banner untouched; parsing to Long also
        ' keeps anything but digits out of the SQL text.
        If Not Long.TryParse(Convert.ToString(txtCodigo.EditValue).Trim(), nCodigo) Then Exit Sub

        strSQLPend = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & nCodigo.ToString(Globalization.CultureInfo.InvariantCulture)
        dtPendientes = objFunciones.LlenarDataTable(strSQLPend)
        ' SUM yields one row even when no due item matches, with a null total that goes through
        ' QuitarNuloN before the zero test.
        If dtPendientes.Rows.Count > 0 Then
            drPendientes = dtPendientes.Rows(0)
            If objFunciones.QuitarNuloN(drPendientes.Item("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                ' The caption shows the total rounded to two decimals, so 1234.567 is displayed as
                ' 1234.57 followed by the euro sign.
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(objFunciones.QuitarNuloN(drPendientes.Item("nTotalPendiente")), 2) & " €"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns on per-column editing for the description, quantity, cost, discount, group, rental
    ''' date, coefficient, day-count, no-print and serial-number fields; these only accept input
    ''' while the view itself is editable (see EditarColumnas).
    ''' </summary>
    Private Sub MarcarColumnasEditables()

        GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCoste").OptionsColumn.AllowEdit = True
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
        GridDetallesView.Columns("strNumSeries").OptionsColumn.AllowEdit = True

    End Sub

	''' <summary>
	''' Switches editing for the whole grid view: passing True makes every column that allows
	''' editing accept input, and passing False makes the grid read-only.
	''' </summary>
	Private Sub EditarColumnas(ByVal bBloquear As Boolean)
		GridDetallesView.OptionsBehavior.Editable = bBloquear
	End Sub

    ''' <summary>
    ''' Validates one edited grid row and, if it passes, posts its stock movement, reprices the note
    ''' and refreshes the totals; a False result means the change was rejected or not posted.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        Dim bRespuesta As Boolean

        ' In edit mode the quantity may not drop below numServidas; if either cell is null the
        ' function exits with its default False and shows no message.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) = True Then Exit Function
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numServidas")) = True Then Exit Function
            If CType(GridDetallesView.GetRowCellValue(nRow, "numCantidad"), Single) < CType(GridDetallesView.GetRowCellValue(nRow, "numServidas"), Single) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Facturadas", False, False, False, "", "")
                ' MostrarDetalles reloads the lines so that the rejected quantity is replaced
                ' before returning.
                MostrarDetalles()
                Return False
            End If
        End If

        ' CInt rounds the quantity before the zero test, so 0.4 or 0.5 becomes 0 and a batch line
        ' with that quantity is rejected as well.
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            ' The cell is written back with its own current value and the function ends with its
            ' default False, so nothing is posted for the line.
            GridDetallesView.SetRowCellValue(nRow, "numCantidad", GridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        Else
            ' An unsaved note gets the user's working number here so that the stock movement and
            ' the recalculation below store the line under it.
            If txtNumeroDoc.Text = "" Then txtNumeroDoc.Text = objFunciones.UsuarioNum
            bRespuesta = ControlLineaDocVinculado(nRow)
            If bRespuesta = False Then Return False

            ' Posts the modified line to stock before repricing; it passes the warehouse,
            ' quantity, reference, discount, cost, the line id and any linked purchase order id,
            ' which defaults to 0 when null.
            objFunciones.MoverAlmacenMODIFICAR("Albarán Compra", CInt(GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")), CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))), CType(GridDetallesView.GetRowCellValue(nRow, "strReferencia"), String), CType(GridDetallesView.GetRowCellValue(nRow, "numDto"), Single), CType(GridDetallesView.GetRowCellValue(nRow, "numCoste"), Single), txtNumeroDoc.Text, "ConAlbProveedores", "strNumAlbaran", "nIdConAlbProve", CLng(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")), objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")), CLng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))), chkAlquiler.Checked)
            ' Recalculates cost-based prices for every reference on the note, not just this row,
            ' and only then refreshes the displayed totals.
            modCalculos.RecalcularPrecios("SELECT strReferencia FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumAlbaran", "nIdConAlbProve", txtNumeroDoc.Text, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
            MostrarTotales()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rewrites nNumLineaDocumento so that the stored line order matches the current grid order;
    ''' bNoSalirModo keeps the move-lines mode active afterwards.
    ''' </summary>
    Private Sub RenumerarLineas(Optional ByVal bNoSalirModo As Boolean = False)
        Dim strSQL As String
        Dim nFila As Integer
        Dim LocalGridView As GridView = GridDetallesView

        ' With no rows there is nothing to number, and the mode flag is left unchanged.
        If GridDetallesView.RowCount = 0 Then Exit Sub

        ' Renumbering only happens while line moving is active; otherwise the routine just clears
        ' the mode flag.
        If bMoverLineasActivado = True Then
            If GridDetallesView.RowCount > 30 Then
                AbrirFrmEspere()
            End If

            ' All lines of the note are zeroed first, so a line no longer shown in the grid does
            ' not keep an old number that collides with the new ones.
            strSQL = "UPDATE ConAlbProveedores Set nNumLineaDocumento=0 WHERE strNumAlbaran='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
            objFunciones.ExecuteSql(strSQL)

            For nFila = 0 To GridDetallesView.RowCount - 1
                LocalGridView.FocusedRowHandle = nFila
                If txtNumeroDoc.Text <> "" Then
                    strSQL = "UPDATE ConAlbProveedores SET nNumLineaDocumento=" & nFila + 1 & " WHERE nIdConAlbProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConAlbProve") & " AND strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                Else
                    strSQL = "UPDATE ConAlbProveedores SET nNumLineaDocumento=" & nFila + 1 & " WHERE nIdConAlbProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConAlbProve") & " AND strNumAlbaran='" & Replace(objFunciones.UsuarioNum, "'", "''") & "'"
                End If
                objFunciones.ExecuteSql(strSQL)
            Next

            ' Leaving the mode drops the drag image helper and swaps the multi-select action back
            ' for the move-lines action.
            If Not bNoSalirModo Then
                _imageHelper = Nothing
                CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
                CtlBarraMtoGestion1.aceMoverLineas.Visible = True
            End If

            If GridDetallesView.RowCount > 20 Then
                CerrarFrmEspere()
            End If
        End If

        If Not bNoSalirModo Then
            bMoverLineasActivado = False
        End If

    End Sub

    ''' <summary>
    ''' Totals weight, wattage, volume, pallets and amount per statistical category for the lines of
    ''' note sNumero, stores them per category and as note totals, and writes weight, wattage and
    ''' package count into the note header.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        Dim drPartidas As DataRow
        Dim dtPartidas As DataTable
        Dim dtPartDocu As DataTable
        Dim drPartDocu As DataRow
        Dim strSQL As String
        Dim sCampos As String, sVal As String
        Dim nPeso As Single, nImporte As Single, nVolumen As Single, nVatios As Single, nPallets As Single

        ' The inner joins leave out lines whose reference has no article or no category. The
        ' pallet term is quantity times B/(B+0.00001)², which is about quantity/B: 48 units with
        ' 24 per pallet give 2, and a B of 0 contributes 0 instead of a division error.
        strSQL = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConAlbProveedores.numImporte),2) AS Importe, " & _
                    "ROUND(Sum(Articulos.numPeso*ConAlbProveedores.numCantidad),2) AS Peso, " & _
                    "ROUND(Sum(Articulos.numVatios*ConAlbProveedores.numCantidad),2) AS Vatios, " & _
                    "ROUND(Sum(ConAlbProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " & _
                    "ROUND(Sum(ConAlbProveedores.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " & _
                    "FROM (ConAlbProveedores INNER JOIN Articulos ON ConAlbProveedores.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad " & _
                    "WHERE ConAlbProveedores.strNumAlbaran='" & Replace(sNumero, "'", "''") & "' " & _
                    "GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        dtPartidas = objFunciones.LlenarDataTable(strSQL)
        If dtPartidas.Rows.Count > 0 Then
            ' Every category row returned is written and totalled.
            For Each drPartidas In dtPartidas.Rows
            strSQL = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Alb Com' AND strCdPartEstad='" & Replace(drPartidas.Item("strCdPartEstad").ToString(), "'", "''") & "'"
            dtPartDocu = objFunciones.LlenarDataTable(strSQL)

            ' An existing category row for this note is updated in place; its description is not
            ' rewritten, and only a missing row is inserted with one.
            If dtPartDocu.Rows.Count > 0 Then
                drPartDocu = dtPartDocu.Rows(0)
                ' Numeric values pass through PuntosXComas before they are placed into the SQL
                ' text.
                sCampos = "Importe = " & objFunciones.PuntosXComas(drPartidas.Item("Importe"), False)
                sCampos = sCampos & ",Peso=" & objFunciones.PuntosXComas(drPartidas.Item("Peso"), False)
                sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(drPartidas.Item("Volumen"), False)
                sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(drPartidas.Item("Pallets"), False)
                sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(drPartidas.Item("Vatios"), False)
                strSQL = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Alb Com' AND strCdPartEstad='" & Replace(drPartidas.Item("strCdPartEstad").ToString(), "'", "''") & "'"
                objFunciones.ExecuteSql(strSQL)
            Else
                sCampos = "strNumDocumento"
                sVal = "'" & Replace(sNumero, "'", "''") & "'"
                sCampos = sCampos & ",sTipoDoc"
                sVal = sVal & ",'Alb Com'"
                sCampos = sCampos & ",strCdPartEstad"
                sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(drPartidas.Item("strCdPartEstad")), "'", "''") & "'"
                sCampos = sCampos & ",strDescripcion"
                sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(drPartidas.Item("strDescripcion")), "'", "''") & "'"
                sCampos = sCampos & ",Importe"
                sVal = sVal & "," & objFunciones.PuntosXComas(drPartidas.Item("Importe"), False)
                sCampos = sCampos & ",Peso"
                sVal = sVal & "," & objFunciones.PuntosXComas(drPartidas.Item("PESO"), False)
                sCampos = sCampos & ",Volumen"
                sVal = sVal & "," & objFunciones.PuntosXComas(drPartidas.Item("Volumen"), False)
                sCampos = sCampos & ",Pallets"
                sVal = sVal & "," & objFunciones.PuntosXComas(drPartidas.Item("Pallets"), False)
                sCampos = sCampos & ",Vatios"
                sVal = sVal & "," & objFunciones.PuntosXComas(drPartidas.Item("Vatios"), False)
                strSQL = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sVal & ")"
                objFunciones.ExecuteSql(strSQL)
            End If

            ' The totals start at zero and add up the values of every category row.
            nVatios += objFunciones.QuitarNuloN(drPartidas.Item("Vatios"))
            nPeso += objFunciones.QuitarNuloN(drPartidas.Item("PESO"))
            nVolumen += objFunciones.QuitarNuloN(drPartidas.Item("Volumen"))
            nPallets += objFunciones.QuitarNuloN(drPartidas.Item("Pallets"))
            Next
            ' Only weight and wattage are rounded again here; volume and pallets are summed from
            ' values already rounded per category.
            nPeso = objFunciones.Redondear(nPeso, 2)
            nVatios = objFunciones.Redondear(nVatios, 2)

            ' If the note already has a row in PartEstad_Total it gets an update; otherwise a new row.
            Select Case AccionPartEstadTotal(sNumero, "Alb Com")
                Case "I"
                    sCampos = "strNumDocumento"
                    sVal = "'" & Replace(sNumero, "'", "''") & "'"
                    sCampos = sCampos & ",sTipoDoc"
                    sVal = sVal & ",'Alb Com'"
                    sCampos = sCampos & ",Peso"
                    sVal = sVal & "," & objFunciones.PuntosXComas(nPeso, False)
                    sCampos = sCampos & ",Vatios"
                    sVal = sVal & "," & objFunciones.PuntosXComas(nVatios, False)
                    sCampos = sCampos & ",Volumen"
                    sVal = sVal & "," & objFunciones.PuntosXComas(nVolumen, False)
                    sCampos = sCampos & ",Pallets"
                    sVal = sVal & "," & objFunciones.PuntosXComas(nPallets, False)
                    strSQL = "INSERT INTO PartEstad_Total (" & sCampos & ") VALUES (" & sVal & ")"
                    objFunciones.ExecuteSql(strSQL)

                Case "U"
                    sCampos = "Peso=" & objFunciones.PuntosXComas(nPeso, False)
                    sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(nVolumen, False)
                    sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(nPallets, False)
                    sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(nVatios, False)
                    strSQL = "UPDATE PartEstad_Total SET " & sCampos & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Alb Com'"
                    objFunciones.ExecuteSql(strSQL)
            End Select
            ' The pallet total is shown as the package count.
            txtPeso.EditValue = nPeso
            txtBultos.EditValue = nPallets
            txtTotVatios.EditValue = nVatios
        End If
        ' This header update runs even when the note has no categorised lines, in which case the
        ' locals are still zero and weight, wattage and packages are stored as 0 while the text
        ' boxes keep their old values.
        strSQL = "UPDATE AlbProveedores SET numVatios=" & objFunciones.PuntosXComas(nVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(nPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(nPallets, False) & " WHERE strNumAlbaran='" & Replace(sNumero, "'", "''") & "'"
        objFunciones.ExecuteSql(strSQL)
    End Sub

    ''' <summary>
    ''' Sets control visibility for the toolbar mode; each case sets only some controls and leaves
    ''' the rest as they were, and an unknown mode changes nothing.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)

        Select Case sModo
            Case "CANCELAR"
                nbWeb.Visible = False
                nbCrm.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                chkEnviado.Visible = False
                nbDevolucionAlq.Visible = False
                chkImpreso.Visible = False
                picCerrado.Visible = False

                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnDomicilios.Visible = False
                btnActuFechas.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False

            Case "CONSULTAS"
                ' The CRM item is shown only when the note is linked to an event id greater than
                ' zero.
                If txtIdEvento.EditValue > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If
                ' The web item appears only when a caption has already been set for it.
                If nbWeb.Caption <> "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If
                ' Only rental companies get the rental return item here; for other companies it
                ' keeps its previous visibility.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                    nbDevolucionAlq.Visible = True
                End If

                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnDomicilios.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                btnActuFechas.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True

                CtlBarraMtoGestion1.aceUtilidades.Visible = True

            Case "EDITAR"
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                ' The date update button is only offered on rental notes.
                If chkAlquiler.Checked = True Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                tnpAñadir.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                lblUltimoNum.Visible = False


            Case "ALTAS"
                If nbWeb.Caption <> "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If
                nbCrm.Visible = False
                ' For rental companies the return item is hidden while a new note is being
                ' created.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                    nbDevolucionAlq.Visible = False
                End If
                CtlBarraMtoGestion1.aceFactElec.Visible = False

                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                If chkAlquiler.Checked = True Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                tnpAñadir.Visible = True
                lblUltimoNum.Visible = False
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False
        End Select
    End Sub

End Class
