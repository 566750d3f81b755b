' Keeps a customer invoice's detail lines and totals in step with the database and sets which
' toolbar buttons show in each form mode. RenumerarLineas writes the grid's current row order into
' the saved lines, but only while the line-moving flag bMoverLineasActivado is set elsewhere.
' CalcularPartidasEstadisticas sums the invoice's lines by the articles' statistical group and
' stores per-group rows, a grand-total row and the invoice header figures.
' VisualizacionBotonesBarra only changes visibility. All SQL goes through objFunciones, and text
' values are inlined with single quotes doubled.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'UTILIZADO PARA LAS DOS FUNCIONALIDADES DE MOVER LINEAS

    Private Sub RenumerarLineas(Optional ByVal bNoSalirModo As Boolean = False)
        Dim SQL As String
        Dim SQL2 As String
        Dim i As Integer
        Dim Grid As GridView

        Grid = GridDetallesView
        ' An empty grid leaves at once, so the flag is not cleared in that case.
        If GridDetallesView.RowCount = 0 Then Exit Sub
        If bMoverLineasActivado Then
            ' The wait form is used only above 30 rows. It is closed by the same RowCount test
            ' after the loop.
            If GridDetallesView.RowCount > 30 Then
                Call AbrirFrmEspere()
            End If
            ' Sets every line of the document to 0 first. A document with no number yet is keyed
            ' by objFunciones.UsuarioNum, the same fallback the loop uses, so both statements hit
            ' the same lines. Saved lines that are not in the grid stay at 0.
            SQL = "UPDATE ConFacClientes Set nNumLineaDocumento=0 WHERE strNumFactura='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
            objFunciones.ExecuteSql(SQL)
            For i = 0 To (GridDetallesView.RowCount - 1)
                ' The loop focuses each row so it can read nIdConFacCliente through
                ' GetFocusedRowCellValue. This leaves the last row focused when the loop ends.
                Grid.FocusedRowHandle = i
                If txtNumeroDoc.Text <> "" Then
                    SQL = "UPDATE ConFacClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConFacCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConFacCliente") & " AND strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                Else
                    SQL = "UPDATE ConFacClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConFacCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConFacCliente") & " AND strNumFactura='" & objFunciones.UsuarioNum & "'"
                End If
                objFunciones.ExecuteSql(SQL)
            Next
            'Cerrar Modo Multiseleccion:
            If Not bNoSalirModo Then
                _imageHelper = Nothing
                CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
                CtlBarraMtoGestion1.aceMoverLineas.Visible = True
            End If
            If GridDetallesView.RowCount > 30 Then
                Call CerrarFrmEspere()
            End If
        End If
        If Not bNoSalirModo Then
            bMoverLineasActivado = False
        End If

    End Sub

    ''' <summary>
    ''' Groups the invoice's lines by the article's strCdPartEstad and upserts one PartEstad_Docu
    ''' row per group with type 'Fac Ven'. It then upserts the summed weight, watts, volume and
    ''' pallets into PartEstad_Total, shows them on the form and writes them to FacClientes. Importe
    ''' is stored per group but is not added into the totals.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(sNumero As String)
        Dim SQL As String
        Dim SQL2 As String
        Dim SQL3 As String
        Dim SQLInsert As String
        Dim SQLValor As String
        Dim TM As DataTable
        Dim TM2 As DataTable
        Dim Fila As DataRow
        Dim Fila2 As DataRow
        Dim Accion As String
        Dim nPeso As Single
        Dim nVolumen As Single
        Dim nPallets As Single
        Dim nVatios As Single

        ' The inner joins leave out lines whose reference has no article or whose article has no
        ' group. Pallets per line is quantity × b / (b + 0.00001)², about quantity / b, where b is
        ' numBultosPalets. For example, 120 units with b = 40 give about 3. With b = 0 the term is
        ' 0 instead of a division error, and each group's sum is rounded to whole pallets.
        SQL = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConFacClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConFacClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConFacClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConFacClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConFacClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets FROM (ConFacClientes INNER JOIN Articulos ON ConFacClientes.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad WHERE ConFacClientes.strNumFactura='" & Replace(sNumero, "'", "''") & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        TM = objFunciones.LlenarDataTable(SQL)
        If TM.Rows.Count > 0 Then
            For Each Fila In TM.Rows
            ' Whether a row for this document, type and group already exists decides UPDATE or
            ' INSERT. strDescripcion is written only on insert.
            SQL = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Fac Ven' AND strCdPartEstad='" & Replace(Fila("strCdPartEstad").ToString(), "'", "''") & "'"
            TM2 = objFunciones.LlenarDataTable(SQL)
            If TM2.Rows.Count > 0 Then
                Fila2 = TM2.Rows(0)
                ' Numbers go through PuntosXComas before being concatenated into the statement.
                SQL2 = "Importe = " & objFunciones.PuntosXComas(Fila("Importe"), False)
                SQL2 = SQL2 & ",Peso=" & objFunciones.PuntosXComas(Fila("Peso"), False)
                SQL2 = SQL2 & ",Volumen=" & objFunciones.PuntosXComas(Fila("Volumen"), False)
                SQL2 = SQL2 & ",Pallets=" & objFunciones.PuntosXComas(Fila("Pallets"), False)
                SQL2 = SQL2 & ",Vatios=" & objFunciones.PuntosXComas(Fila("Vatios"), False)
                SQL = "UPDATE PartEstad_Docu SET " & SQL2 & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Fac Ven' AND strCdPartEstad='" & Replace(Fila("strCdPartEstad").ToString(), "'", "''") & "'"
                objFunciones.ExecuteSql(SQL)
            Else
                SQL2 = "strNumDocumento"
                SQL3 = "'" & Replace(sNumero, "'", "''") & "'"
                SQL2 = SQL2 & ",sTipoDoc"
                SQL3 = SQL3 & ",'Fac Ven'"
                SQL2 = SQL2 & ",strCdPartEstad"
                SQL3 = SQL3 & ",'" & Replace(objFunciones.QuitarNulo(Fila("strCdPartEstad")), "'", "''") & "'"
                SQL2 = SQL2 & ",strDescripcion"
                SQL3 = SQL3 & ",'" & Replace(objFunciones.QuitarNulo(Fila("strDescripcion")), "'", "''") & "'"
                SQL2 = SQL2 & ",Importe"
                SQL3 = SQL3 & "," & objFunciones.PuntosXComas(Fila("Importe"), False)
                SQL2 = SQL2 & ",Peso"
                SQL3 = SQL3 & "," & objFunciones.PuntosXComas(Fila("PESO"), False)
                SQL2 = SQL2 & ",Volumen"
                SQL3 = SQL3 & "," & objFunciones.PuntosXComas(Fila("Volumen"), False)
                SQL2 = SQL2 & ",Pallets"
                SQL3 = SQL3 & "," & objFunciones.PuntosXComas(Fila("Pallets"), False)
                SQL2 = SQL2 & ",Vatios"
                SQL3 = SQL3 & "," & objFunciones.PuntosXComas(Fila("Vatios"), False)
                SQL = "INSERT INTO PartEstad_Docu (" & SQL2 & ") VALUES (" & SQL3 & ")"
                objFunciones.ExecuteSql(SQL)
            End If

            'Mirar si hay que sumar en la de totales
            nVatios = nVatios + objFunciones.QuitarNuloN(Fila("Vatios"))
            ' The running totals start at 0 as Single locals and add each group's already-rounded
            ' figures. Null values count as 0 through QuitarNuloN.
            nPeso = nPeso + objFunciones.QuitarNuloN(Fila("PESO"))
            nVolumen = nVolumen + objFunciones.QuitarNuloN(Fila("Volumen"))
            nPallets = nPallets + objFunciones.QuitarNuloN(Fila("Pallets"))
            Next
            ' Only weight and watts are rounded again. Volume and pallets keep the plain sum of
            ' the group values.
            nPeso = objFunciones.Redondear(nPeso, 2)
            nVatios = objFunciones.Redondear(nVatios, 2)
            ' "I" when the invoice has no PartEstad_Total row yet, "U" when it has one.
            Accion = AccionPartEstadTotal(sNumero, "Fac Ven")
            ' Only "I" and "U" are handled; any other result leaves PartEstad_Total unchanged.
            Select Case Accion
                Case "I" 'Hay que insertar el registro
                    SQL2 = "strNumDocumento"
                    SQL3 = "'" & Replace(sNumero, "'", "''") & "'"
                    SQL2 = SQL2 & ",sTipoDoc"
                    SQL3 = SQL3 & ",'Fac Ven'"
                    SQL2 = SQL2 & ",Peso"
                    SQL3 = SQL3 & "," & objFunciones.PuntosXComas(nPeso, False)
                    SQL2 = SQL2 & ",Vatios"
                    SQL3 = SQL3 & "," & objFunciones.PuntosXComas(nVatios, False)
                    SQL2 = SQL2 & ",Volumen"
                    SQL3 = SQL3 & "," & objFunciones.PuntosXComas(nVolumen, False)
                    SQL2 = SQL2 & ",Pallets"
                    SQL3 = SQL3 & "," & objFunciones.PuntosXComas(nPallets, False)
                    SQL = "INSERT INTO PartEstad_Total (" & SQL2 & ") VALUES (" & SQL3 & ")"
                    objFunciones.ExecuteSql(SQL)
                Case "U"
                    SQL2 = "Peso=" & objFunciones.PuntosXComas(nPeso, False)
                    SQL2 = SQL2 & ",Volumen=" & objFunciones.PuntosXComas(nVolumen, False)
                    SQL2 = SQL2 & ",Pallets=" & objFunciones.PuntosXComas(nPallets, False)
                    SQL2 = SQL2 & ",Vatios=" & objFunciones.PuntosXComas(nVatios, False)
                    SQL = "UPDATE PartEstad_Total SET " & SQL2 & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Fac Ven'"
                    objFunciones.ExecuteSql(SQL)
            End Select
            'Actualizamos los Totales
            txtPeso.EditValue = nPeso
            ' The pallet total is shown in the bultos box and stored as numBultos below.
            txtBultos.EditValue = nPallets
            txtTotVatios.EditValue = nVatios
        End If
        ' Runs even when the invoice had no grouped lines. In that case all three values are still
        ' 0 and the header figures are reset to 0, while the form boxes keep their previous
        ' values.
        SQL = "UPDATE FacClientes SET numVatios=" & objFunciones.PuntosXComas(nVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(nPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(nPallets, False) & " WHERE strNumFactura='" & Replace(sNumero, "'", "''") & "'"
        objFunciones.ExecuteSql(SQL)
    End Sub

    ''' <summary>
    ''' Sets button visibility for the mode names CANCELAR, CONSULTAS, EDITAR and ALTAS. An unknown
    ''' name only hides aceAnularPend. Controls a case does not mention keep what the previous mode
    ''' left; for example, EDITAR does not touch nbWeb, nbCrm, aceUtilidades or aceFactElec.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)
        Select Case sModo
            Case "CANCELAR"
                nbWeb.Visible = False
                nbCrm.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnRepre.Visible = False
                btnDomicilios.Visible = False
                btnActuFechas.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False
            Case "CONSULTAS"
                ' The CRM link shows only for a positive event id, and the web link only when its
                ' caption is not empty.
                If txtIdEvento.EditValue > 0 Then nbCrm.Visible = True Else nbCrm.Visible = False
                If nbWeb.Caption <> "" Then nbWeb.Visible = True Else nbWeb.Visible = False
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnRepre.Visible = False
                btnDomicilios.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                btnActuFechas.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = True
                CtlBarraMtoGestion1.aceUtilidades.Visible = True
                CtlBarraMtoGestion1.aceFactElec.Visible = True
            Case "EDITAR"
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnRepre.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                ' The date-update button is offered only for rental invoices (chkAlquiler), in
                ' both edit and new modes.
                If chkAlquiler.Checked Then btnActuFechas.Visible = True Else btnActuFechas.Visible = False
                tnpAñadir.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                lblUltimoNum.Visible = False
            Case "ALTAS"
                If nbWeb.Caption <> "" Then nbWeb.Visible = True Else nbWeb.Visible = False
                nbCrm.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnRepre.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                If chkAlquiler.Checked Then btnActuFechas.Visible = True Else btnActuFechas.Visible = False
                tnpAñadir.Visible = True
                lblUltimoNum.Visible = False
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False
        End Select
        ' aceAnularPend is hidden after every mode, including unknown ones.
        CtlBarraMtoGestion1.aceAnularPend.Visible = False
    End Sub

End Class
