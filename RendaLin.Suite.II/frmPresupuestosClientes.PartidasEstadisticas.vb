' Recalculates a customer quote's totals per statistical group and shows or hides the form's
' toolbar controls for each editing mode. CalcularPartidasEstadisticas sums the quote lines joined
' to their articles by group. It inserts or updates one PartEstad_Docu row per group and one
' PartEstad_Total row for the quote, all tagged with document type 'Pre Ven'. It then copies the
' overall weight, pallets and watts into the form and the PreClientes header.
' VisualizacionBotonesBarra sets control visibility for the modes CANCELAR, CONSULTAS, EDITAR and
' ALTAS, and ignores any other mode string.
Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CalcularPartidasEstadisticas(sNumero As String)
        Dim rRwPartEstad As DataRow
        Dim rRwPartEstadDocu As DataRow
        Dim sConsulta As String
        Dim Tablas As DataTable
        Dim TablaDocu As DataTable
        Dim sActCamposUpdate As String
        Dim sCamposInsert As String
        Dim sValoresInsert As String
        ' These Single accumulators start at 0. If the quote has no matching lines, they stay 0
        ' and the final PreClientes update writes zeros to the header.
        Dim fPeso As Single
        Dim fVatios As Single
        Dim fVolumen As Single
        Dim fPallets As Single
        ' Single quotes are doubled so the quote number can sit inside the SQL string literals
        ' used by every query below.
        Dim sNumeroSql As String = Replace(sNumero, "'", "''")

        ' This groups the quote's lines by the article's statistical group and rounds each group's
        ' sums. In the pallet expression, a line with numBultosPalets = 0 adds 0 instead of
        ' dividing by zero. Otherwise it adds about quantity ÷ numBultosPalets; for example, 30
        ' units at 10 per pallet add just under 3. Rounding to 0 decimals is applied to the
        ' group's sum, not to each line.
        sConsulta = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, " _
      & "ROUND(Sum(ConPreClientes.numImporte),2) AS Importe, " _
      & "ROUND(Sum(Articulos.numPeso*ConPreClientes.numCantidad),2) AS Peso, " _
      & "ROUND(Sum(Articulos.numVatios*ConPreClientes.numCantidad),2) AS Vatios, " _
      & "ROUND(Sum(ConPreClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, " _
      & "ROUND(Sum(ConPreClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " _
      & "FROM (ConPreClientes INNER JOIN Articulos ON ConPreClientes.strReferencia = Articulos.strReferencia) " _
      & "INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad " _
      & "WHERE ConPreClientes.strNumPresupuesto='" & sNumeroSql & "' " _
      & "GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"

        ' Lines whose article has no matching PartEstad group are dropped by the inner joins, so
        ' they count toward no total here.
        Tablas = objFunciones.LlenarDataTable(sConsulta)
        If Tablas.Rows.Count > 0 Then
            For Each rRwPartEstad In Tablas.Rows
            ' This looks up the group's existing PartEstad_Docu row for this quote and type 'Pre
            ' Ven', if there is one.
            sConsulta = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & sNumeroSql & "' AND sTipoDoc='Pre Ven' AND strCdPartEstad='" & rRwPartEstad("strCdPartEstad") & "'"
            TablaDocu = objFunciones.LlenarDataTable(sConsulta)
            ' An existing row gets only its five measures overwritten, and its stored
            ' strDescripcion is kept. A new row also stores the description.
            If TablaDocu.Rows.Count > 0 Then
                rRwPartEstadDocu = TablaDocu.Rows(0)
                sActCamposUpdate = "Importe = " & objFunciones.PuntosXComas(rRwPartEstad("Importe"), False)
                sActCamposUpdate = sActCamposUpdate & ",Peso=" & objFunciones.PuntosXComas(rRwPartEstad("Peso"), False)
                sActCamposUpdate = sActCamposUpdate & ",Volumen=" & objFunciones.PuntosXComas(rRwPartEstad("Volumen"), False)
                sActCamposUpdate = sActCamposUpdate & ",Pallets=" & objFunciones.PuntosXComas(rRwPartEstad("Pallets"), False)
                sActCamposUpdate = sActCamposUpdate & ",Vatios=" & objFunciones.PuntosXComas(rRwPartEstad("Vatios"), False)
                sConsulta = "UPDATE PartEstad_Docu SET " & sActCamposUpdate & " WHERE strNumDocumento='" & sNumeroSql & "' AND sTipoDoc='Pre Ven' AND strCdPartEstad='" & rRwPartEstad("strCdPartEstad") & "'"
                objFunciones.ExecuteSql(sConsulta)
            Else
                sCamposInsert = "strNumDocumento"
                sValoresInsert = "'" & sNumeroSql & "'"
                sCamposInsert = sCamposInsert & ",sTipoDoc"
                sValoresInsert = sValoresInsert & ",'Pre Ven'"
                sCamposInsert = sCamposInsert & ",strCdPartEstad"
                sValoresInsert = sValoresInsert & ",'" & Replace(objFunciones.QuitarNulo(rRwPartEstad("strCdPartEstad")), "'", "''") & "'"
                sCamposInsert = sCamposInsert & ",strDescripcion"
                sValoresInsert = sValoresInsert & ",'" & Replace(objFunciones.QuitarNulo(rRwPartEstad("strDescripcion")), "'", "''") & "'"
                sCamposInsert = sCamposInsert & ",Importe"
                sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(rRwPartEstad("Importe"), False)
                sCamposInsert = sCamposInsert & ",Peso"
                ' DataRow lookup by column name ignores case, so "PESO" reads the same Peso column
                ' as the update branch.
                sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(rRwPartEstad("PESO"), False)
                sCamposInsert = sCamposInsert & ",Volumen"
                sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(rRwPartEstad("Volumen"), False)
                sCamposInsert = sCamposInsert & ",Pallets"
                sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(rRwPartEstad("Pallets"), False)
                sCamposInsert = sCamposInsert & ",Vatios"
                sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(rRwPartEstad("Vatios"), False)

                sConsulta = "INSERT INTO PartEstad_Docu (" & sCamposInsert & ") VALUES (" & sValoresInsert & ")"
                objFunciones.ExecuteSql(sConsulta)
            End If
            ' The running totals add the group values that were just written. They do not re-read
            ' the saved rows.
            fVatios = fVatios + objFunciones.QuitarNuloN(rRwPartEstad("Vatios"))
            fPeso = fPeso + objFunciones.QuitarNuloN(rRwPartEstad("PESO"))
            fVolumen = fVolumen + objFunciones.QuitarNuloN(rRwPartEstad("Volumen"))
            fPallets = fPallets + objFunciones.QuitarNuloN(rRwPartEstad("Pallets"))
            Next

            ' Only weight and watts are rounded again after summing. Volume and pallets keep their
            ' summed values, and pallets are already whole numbers per group.
            fPeso = objFunciones.Redondear(fPeso, 2)
            fVatios = objFunciones.Redondear(fVatios, 2)
            ' A quote without a PartEstad_Total row gets a new one ("I"), and an existing one ("U")
            ' is updated.
            Select Case AccionPartEstadTotal(sNumero, "Pre Ven")
                ' The insert stores the summed measures but no Importe, and the update below
                ' leaves Importe untouched too. If AccionPartEstadTotal returns any code other
                ' than "I" or "U", PartEstad_Total is not written at all.
                Case "I"
                    sCamposInsert = "strNumDocumento"
                    sValoresInsert = "'" & sNumeroSql & "'"
                    sCamposInsert = sCamposInsert & ",sTipoDoc"
                    sValoresInsert = sValoresInsert & ",'Pre Ven'"
                    sCamposInsert = sCamposInsert & ",Peso"
                    sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(fPeso, False)
                    sCamposInsert = sCamposInsert & ",Vatios"
                    sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(fVatios, False)
                    sCamposInsert = sCamposInsert & ",Volumen"
                    sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(fVolumen, False)
                    sCamposInsert = sCamposInsert & ",Pallets"
                    sValoresInsert = sValoresInsert & "," & objFunciones.PuntosXComas(fPallets, False)
                    sConsulta = "INSERT INTO PartEstad_Total (" & sCamposInsert & ") VALUES (" & sValoresInsert & ")"
                    objFunciones.ExecuteSql(sConsulta)

                Case "U"
                    sActCamposUpdate = "Peso=" & objFunciones.PuntosXComas(fPeso, False)
                    sActCamposUpdate = sActCamposUpdate & ",Volumen=" & objFunciones.PuntosXComas(fVolumen, False)
                    sActCamposUpdate = sActCamposUpdate & ",Pallets=" & objFunciones.PuntosXComas(fPallets, False)
                    sActCamposUpdate = sActCamposUpdate & ",Vatios=" & objFunciones.PuntosXComas(fVatios, False)
                    sConsulta = "UPDATE PartEstad_Total SET " & sActCamposUpdate & " WHERE strNumDocumento='" & sNumeroSql & "' AND sTipoDoc='Pre Ven'"
                    objFunciones.ExecuteSql(sConsulta)
            End Select
            ' The form fields change only when at least one group row was found. The pallet total
            ' goes into the bultos field.
            txtPeso.EditValue = fPeso
            txtBultos.EditValue = fPallets
            txtTotVatios.EditValue = fVatios
        End If
        ' This runs even when no groups were found, so the header's watts, weight and bultos are
        ' reset to 0 in that case.
        sConsulta = "UPDATE PreClientes SET numVatios=" & objFunciones.PuntosXComas(fVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(fPeso, False) & ", " _
                   & "numBultos=" & objFunciones.PuntosXComas(fPallets, False) & " WHERE strNumPresupuesto='" & sNumeroSql & "'"
        objFunciones.ExecuteSql(sConsulta)
    End Sub

    ''' <summary>
    ''' Each mode sets only some of the controls. Controls a mode does not touch keep whatever the
    ''' previous call set; for example, CONSULTAS leaves aceFactElec and chkEnviado as they were.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(sModo As String)
        Select Case sModo
            ' Every editing button is hidden here, and the last-number label is shown. nbVersiones
            ' is not touched.
            Case "CANCELAR"
                Me.nbWeb.Visible = False
                Me.nbCrm.Visible = False
                Me.CtlBarraMtoGestion1.aceFactElec.Visible = False
                Me.chkEnviado.Visible = False
                Me.chkImpreso.Visible = False
                Me.picCerrado.Visible = False
                Me.btnFormaPago.Visible = False
                Me.cmdBuscarContrato.Visible = False
                Me.btnTransporte.Visible = False
                Me.btnRepre.Visible = False
                Me.btnDomicilios.Visible = False
                Me.btnActuFechas.Visible = False
                Me.btnBanco.Visible = False
                Me.cmdAnularBanco.Visible = False
                Me.tnpAñadir.Visible = False
                Me.lblInfoOrganizarLineas.Visible = False
                Me.lblUltimoNum.Visible = True
                Me.CtlBarraMtoGestion1.aceVencimientos.Visible = False
                Me.CtlBarraMtoGestion1.aceUtilidades.Visible = False

            Case "CONSULTAS"
                ' The CRM link appears only when the linked event id is positive. EditValue is
                ' compared late-bound, so the field must hold a value that can be compared with 0.
                If Me.txtIdEvento.EditValue > 0 Then
                    Me.nbCrm.Visible = True
                Else
                    Me.nbCrm.Visible = False
                End If

                ' The web link is shown only when the link has a caption to display.
                If Me.nbWeb.Caption <> "" Then
                    Me.nbWeb.Visible = True
                Else
                    Me.nbWeb.Visible = False
                End If

                Me.nbVersiones.Visible = True
                Me.btnFormaPago.Visible = False
                Me.cmdBuscarContrato.Visible = False
                Me.btnTransporte.Visible = False
                Me.btnRepre.Visible = False
                Me.btnDomicilios.Visible = False
                Me.btnBanco.Visible = False
                Me.cmdAnularBanco.Visible = False
                Me.btnActuFechas.Visible = False
                Me.tnpAñadir.Visible = False
                Me.lblInfoOrganizarLineas.Visible = False
                Me.lblUltimoNum.Visible = True
                Me.CtlBarraMtoGestion1.aceUtilidades.Visible = True

            ' Editing shows the data-entry buttons. Unlike ALTAS, it does not set nbWeb, nbCrm,
            ' aceFactElec or aceUtilidades.
            Case "EDITAR"
                Me.nbVersiones.Visible = False
                Me.btnFormaPago.Visible = True
                Me.cmdBuscarContrato.Visible = True
                Me.btnTransporte.Visible = True
                Me.btnRepre.Visible = True
                Me.btnDomicilios.Visible = True
                Me.btnBanco.Visible = True
                Me.cmdAnularBanco.Visible = True

                ' The date-update button depends on the rental checkbox as it stands at the moment
                ' of this call.
                If Me.chkAlquiler.Checked Then
                    Me.btnActuFechas.Visible = True
                Else
                    Me.btnActuFechas.Visible = False
                End If
                Me.tnpAñadir.Visible = True
                Me.lblInfoOrganizarLineas.Visible = True
                Me.CtlBarraMtoGestion1.aceVencimientos.Visible = False
                Me.lblUltimoNum.Visible = False

            ' New-record mode matches EDITAR, but it also hides CRM, electronic invoicing and
            ' utilities, and it sets the web link from its caption.
            Case "ALTAS"
                Me.nbVersiones.Visible = False
                If Me.nbWeb.Caption <> "" Then
                    Me.nbWeb.Visible = True
                Else
                    Me.nbWeb.Visible = False
                End If
                Me.nbCrm.Visible = False
                Me.CtlBarraMtoGestion1.aceFactElec.Visible = False
                Me.btnFormaPago.Visible = True
                Me.cmdBuscarContrato.Visible = True
                Me.btnTransporte.Visible = True
                Me.btnRepre.Visible = True
                Me.btnDomicilios.Visible = True
                Me.btnBanco.Visible = True
                Me.cmdAnularBanco.Visible = True

                If Me.chkAlquiler.Checked Then
                    Me.btnActuFechas.Visible = True
                Else
                    Me.btnActuFechas.Visible = False
                End If
                Me.tnpAñadir.Visible = True
                Me.lblInfoOrganizarLineas.Visible = True
                Me.lblUltimoNum.Visible = False
                Me.CtlBarraMtoGestion1.aceVencimientos.Visible = False
                Me.CtlBarraMtoGestion1.aceUtilidades.Visible = False
        End Select
    End Sub

End Class
