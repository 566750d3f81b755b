' Computes per-statistical-group totals for a supplier invoice, sets which toolbar items and
' buttons are visible for each form mode, and inserts a new invoice header row.
' CalcularPartidasEstadisticas reads the invoice lines joined to their articles, inserts or
' updates one PartEstad_Docu row per group, then writes the grand totals to PartEstad_Total, to
' the FacProveedores header and to the form's weight, pallet and watt editors. AltaCabecera reads
' those same three editors, along with every other header field, when it builds its INSERT, so the
' header stores whatever they hold at that moment. All SQL is assembled as text, with the field
' list and value list built side by side.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Outlook
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient

Partial Public Class frmFacturasProve
    Inherits XtraForm


    ''' <summary>
    ''' Groups the lines of invoice sNumero by the article's statistical group. Each group is stored
    ''' under document type 'Fac Com'. Lines whose reference has no Articulos row, or whose group
    ''' has no PartEstad row, are dropped by the inner joins and count nowhere.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)

        Dim rwVatios As DataRow
        Dim rwPeso As DataRow
        Dim rwVolumen As DataRow
        Dim rwPallets As DataRow

        Dim fPeso As Single
        Dim fVolumen As Single
        Dim fPallets As Single
        Dim fVatios As Single
        Dim rwPartidas As DataRow
        Dim sSql As String
        Dim dt As DataTable
        Dim dtPartid As DataTable
        Dim sCampos As String
        Dim sValores As String
        Dim sAccion As String
        Dim sCdPartEstad As String

        sNumero = Replace(sNumero, "'", "''")

        ' The pallet expression divides by (numBultosPalets + 0.00001) twice, which is roughly
        ' Cantidad / numBultosPalets when that field is positive and exactly 0 when it is 0,
        ' avoiding a divide-by-zero. Example: quantity 50 with 10 per pallet gives
        ' 50*10/10.00001/10.00001 ≈ 4.99999, and the group sum is rounded to 0 decimals, giving 5.
        ' Importe, Peso, Vatios and Volumen are rounded to 2 decimals per group.
        sSql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, " & _
                "ROUND(Sum(ConFacProveedores.numImporte),2) AS Importe, " & _
                "ROUND(Sum(Articulos.numPeso*ConFacProveedores.numCantidad),2) AS Peso, " & _
                "ROUND(Sum(Articulos.numVatios*ConFacProveedores.numCantidad),2) AS Vatios, " & _
                "ROUND(Sum(ConFacProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " & _
                "ROUND(Sum(ConFacProveedores.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " & _
                "FROM (ConFacProveedores INNER JOIN Articulos ON ConFacProveedores.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad " & _
                "WHERE ConFacProveedores.strNumFactura='" & sNumero & "' " & _
                "GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"


        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            For Each rwPartidas In dt.Rows
            sCdPartEstad = Replace(objFunciones.QuitarNulo(rwPartidas.Item("strCdPartEstad")), "'", "''")

            ' The existence check per group decides between UPDATE and INSERT, so repeated runs
            ' for the same invoice refresh a group's row instead of duplicating it. Groups that
            ' have disappeared from the invoice keep their old row.
            sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & sNumero & "' AND sTipoDoc='Fac Com' AND strCdPartEstad='" & sCdPartEstad & "'"
            dtPartid = objFunciones.LlenarDataTable(sSql)
            If dtPartid.Rows.Count > 0 Then
                rwVolumen = dtPartid.Rows(0)

                ' Importe is stored only in the per-group rows; the PartEstad_Total row written
                ' below carries no Importe.
                sCampos = "Importe = " & objFunciones.PuntosXComas(rwPartidas.Item("Importe"), False)

                sCampos = sCampos & ",Peso=" & objFunciones.PuntosXComas(rwPartidas.Item("Peso"), False)
                sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(rwPartidas.Item("Volumen"), False)
                sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(rwPartidas.Item("Pallets"), False)
                sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(rwPartidas.Item("Vatios"), False)

                sSql = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & sNumero & "' AND sTipoDoc='Fac Com' AND strCdPartEstad='" & sCdPartEstad & "'"
                objFunciones.ExecuteSql(sSql)
            Else
                sCampos = "strNumDocumento"
                sValores = "'" & sNumero & "'"

                sCampos = sCampos & ",sTipoDoc"
                sValores = sValores & ",'Fac Com'"

                sCampos = sCampos & ",strCdPartEstad"
                sValores = sValores & ",'" & sCdPartEstad & "'"

                sCampos = sCampos & ",strDescripcion"
                ' The description is taken from PartEstad through the join and is stored only when
                ' the row is first inserted; the UPDATE branch leaves it unchanged.
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(rwPartidas.Item("strDescripcion")), "'", "''") & "'"

                sCampos = sCampos & ",Importe"
                sValores = sValores & "," & objFunciones.PuntosXComas(rwPartidas.Item("Importe"), False)

                sCampos = sCampos & ",Peso"
                ' The column name "PESO" differs in case from the query alias "Peso"; DataRow
                ' lookup by name ignores case, so both refer to the same column.
                sValores = sValores & "," & objFunciones.PuntosXComas(rwPartidas.Item("PESO"), False)

                sCampos = sCampos & ",Volumen"
                sValores = sValores & "," & objFunciones.PuntosXComas(rwPartidas.Item("Volumen"), False)

                sCampos = sCampos & ",Pallets"
                sValores = sValores & "," & objFunciones.PuntosXComas(rwPartidas.Item("Pallets"), False)

                sCampos = sCampos & ",Vatios"
                sValores = sValores & "," & objFunciones.PuntosXComas(rwPartidas.Item("Vatios"), False)
                sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)

            End If

            ' The totals are summed from the already-rounded per-group values, so they can differ
            ' slightly from rounding the whole invoice at once.
            fVatios = fVatios + objFunciones.QuitarNuloN(rwPartidas.Item("Vatios"))
            fPeso = fPeso + objFunciones.QuitarNuloN(rwPartidas.Item("PESO"))
            fVolumen = fVolumen + objFunciones.QuitarNuloN(rwPartidas.Item("Volumen"))
            fPallets = fPallets + objFunciones.QuitarNuloN(rwPartidas.Item("Pallets"))
            Next

            ' Only Peso and Vatios are rounded again, to trim Single drift from the sums. Pallets
            ' is already a sum of whole numbers, and Volumen is written as accumulated.
            fPeso = objFunciones.Redondear(fPeso, 2)
            fVatios = objFunciones.Redondear(fVatios, 2)

            ' Any result other than "I" or "U" leaves PartEstad_Total untouched, while the editors
            ' and the invoice header are still updated.
            sAccion = AccionPartEstadTotal(Replace(sNumero, "''", "'"), "Fac Com")

            Select Case sAccion
                Case "I"
                    ' The insert lists the same four totals as the U branch, plus the two key
                    ' fields that identify the row.
                    sCampos = "strNumDocumento"
                    sValores = "'" & sNumero & "'"

                    sCampos = sCampos & ",sTipoDoc"
                    sValores = sValores & ",'Fac Com'"

                    sCampos = sCampos & ",Peso"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fPeso, False)

                    sCampos = sCampos & ",Vatios"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fVatios, False)

                    sCampos = sCampos & ",Volumen"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fVolumen, False)

                    sCampos = sCampos & ",Pallets"
                    sValores = sValores & "," & objFunciones.PuntosXComas(fPallets, False)

                    sSql = "INSERT INTO PartEstad_Total (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)

                Case "U"
                    sCampos = "Peso=" & objFunciones.PuntosXComas(fPeso, False)
                    sCampos = sCampos & ",Volumen=" & objFunciones.PuntosXComas(fVolumen, False)
                    sCampos = sCampos & ",Pallets=" & objFunciones.PuntosXComas(fPallets, False)
                    sCampos = sCampos & ",Vatios=" & objFunciones.PuntosXComas(fVatios, False)

                    ' The row is matched on invoice number and document type alone, so each
                    ' invoice has one total row.
                    sSql = "UPDATE PartEstad_Total SET " & sCampos & " WHERE strNumDocumento='" & sNumero & "' AND sTipoDoc='Fac Com'"
                    objFunciones.ExecuteSql(sSql)
            End Select

            ' The pallet total is shown in the bultos editor and is also what AltaCabecera later
            ' saves as numBultos.
            txtPeso.EditValue = fPeso
            txtBultos.EditValue = fPallets

            txtTotVatios.EditValue = fVatios
        End If

        ' Copies the grand totals onto the invoice header row, if one exists. This runs outside
        ' the row-count check, so an invoice without matching lines is reset to 0 watts, weight
        ' and bultos.
        sSql = "UPDATE FacProveedores SET numVatios=" & objFunciones.PuntosXComas(fVatios, False) & ", " &
               "numPeso=" & objFunciones.PuntosXComas(fPeso, False) & ", " &
               "numBultos=" & objFunciones.PuntosXComas(fPallets, False) & " " &
               "WHERE strNumFactura='" & sNumero & "'"

        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Shows or hides the form's buttons for the mode names "CANCELAR", "CONSULTAS", "EDITAR" and
    ''' "ALTAS". Items a case does not mention keep their previous visibility; for example, EDITAR
    ''' leaves nbWeb, nbCrm, aceFactElec and aceUtilidades as they were. An unrecognised mode
    ''' changes nothing except aceAnularPend.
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
                btnDomicilios.Visible = False
                btnActuFechas.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True

                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False

            Case "CONSULTAS"
                ' The CRM link appears only when an event id greater than 0 is linked to the
                ' document.
                If txtIdEvento.EditValue > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If
                ' The web link is shown only when it has a caption to display.
                If nbWeb.Caption <> "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If

                ' Read-only browsing hides every editing helper but shows the due-dates and
                ' utilities actions.
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnDomicilios.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                btnActuFechas.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True

                CtlBarraMtoGestion1.aceVencimientos.Visible = True
                CtlBarraMtoGestion1.aceUtilidades.Visible = True

            Case "EDITAR"
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True

                ' The date-update button appears only for invoices marked as rental, in both
                ' EDITAR and ALTAS.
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

                ' A new invoice cannot use the electronic-invoice action yet, so it is hidden
                ' along with the CRM link.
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
        ' Hidden after every mode, including unknown ones.
        CtlBarraMtoGestion1.aceAnularPend.Visible = False
    End Sub


    ''' <summary>
    ''' Inserts one FacProveedores row from the current editor values. sCampos and sValores are
    ''' built in parallel, so each column name must be appended in the same order as its value, or
    ''' values land in the wrong columns. Text goes through quote doubling or CaracterNoValido, and
    ''' numeric editors through QuitarNuloN or PuntosXComas with False.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim sCampos As String
        Dim sValores As String

        sCampos = "strNumFactura"
        sValores = "'" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & Replace(slueSerie.Text, "'", "''") & "'"

        sCampos = sCampos & ",numCdProvedor"
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)

        sCampos = sCampos & ",strNomProve"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Each of the three dates is included only when its editor holds a date. Otherwise the
        ' column is left out entirely, so the table's default or NULL applies instead of an empty
        ' string. Values are sent as day-first dd/MM/yyyy text.
        If IsDate(dtFecha.EditValue) Then
            sCampos = sCampos & ",fecFecha"
            sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            sCampos = sCampos & ",fecFechaSolicitud"
            sValores = sValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            sCampos = sCampos & ",fecFechaEntrega"
            sValores = sValores & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        sCampos = sCampos & ",strDomicilio"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        sCampos = sCampos & ",strEnvio"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        sCampos = sCampos & ",strRecogida"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        sCampos = sCampos & ",numIdDomReco"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        sCampos = sCampos & ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        sCampos = sCampos & ",bolImpresa"
        ' CLng on a Boolean gives -1 for True and 0 for False, so a checked box is stored as -1.
        sValores = sValores & "," & CLng(chkImpreso.Checked)

        sCampos = sCampos & ",bolEnviado"
        sValores = sValores & "," & CLng(chkEnviado.Checked)

        ' bolAlquiler is written only when checked. An unchecked box omits the column rather than
        ' writing 0, so the stored value then comes from the table default.
        If chkAlquiler.Checked = True Then
            sCampos = sCampos & ",bolAlquiler"
            sValores = sValores & "," & CLng(chkAlquiler.Checked)
        End If

        sCampos = sCampos & ",bolModificado"
        sValores = sValores & "," & CLng(chkModificado.Checked)

        sCampos = sCampos & ",strNifCif"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        sCampos = sCampos & ",strNomSolicita"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"

        sCampos = sCampos & ",strGrupoMat"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"

        sCampos = sCampos & ",strSuDocumento"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        sCampos = sCampos & ",strIdOperario"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        sCampos = sCampos & ",strIdOperarioPrep"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        sCampos = sCampos & ",memNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sCampos = sCampos & ",strObserva"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)

        sCampos = sCampos & ",nCdTipoEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        sCampos = sCampos & ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        sCampos = sCampos & ",nCdTransporteReco"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        sCampos = sCampos & ",numImpBruto"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

        sCampos = sCampos & ",numDtoTotal"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)

        sCampos = sCampos & ",numPorDtoPP"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)

        sCampos = sCampos & ",numDescuentoPP"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)

        sCampos = sCampos & ",numPortes"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)

        sCampos = sCampos & ",numTotalImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)

        sCampos = sCampos & ",numTotalIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)

        sCampos = sCampos & ",numTotalRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)

        sCampos = sCampos & ",numTotalFactura"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        sCampos = sCampos & ",numTipoIva"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        sCampos = sCampos & ",bolMonoIva"
        sValores = sValores & "," & CLng(chkMonoIva.Checked)

        sCampos = sCampos & ",strRegiIva"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        ' Weight, bultos and watts are read from the editors that CalcularPartidasEstadisticas
        ' fills. If that has not run, whatever the editors currently hold is saved.
        sCampos = sCampos & ",numPeso"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)

        sCampos = sCampos & ",numBultos"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)

        sCampos = sCampos & ",numVatios"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        sCampos = sCampos & ",numImpoMATesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)

        sCampos = sCampos & ",numImpoPEResp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)

        sCampos = sCampos & ",numImpoTRANSesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)

        sCampos = sCampos & ",numBIesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)

        sCampos = sCampos & ",numIVAesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)

        sCampos = sCampos & ",numREesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)

        sCampos = sCampos & ",numIMPTOTALesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)

        sCampos = sCampos & ",bolUtilPREesp"
        sValores = sValores & "," & CLng(chkUtilPREesp.Checked)

        sCampos = sCampos & ",strBancoCobro"
        ' The collection bank is escaped by quote doubling rather than by CaracterNoValido like
        ' the other text fields.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
        sCampos = sCampos & ",strInfo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        sCampos = sCampos & ",numPorIrpf"
        ' IRPF and financial-surcharge figures come from the embedded CtlResumenIva1 control
        ' rather than from editors on this form.
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        sCampos = sCampos & ",numImporteIrpf"
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)

        sCampos = sCampos & ",numPorRecFin"
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sCampos = sCampos & ",numImpRecFin"
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        sCampos = sCampos & ",bDtoPorImp"
        sValores = sValores & "," & CLng(chkDtoPorImp.Checked)

        ' A single INSERT with no existence check; the new row's key is not read back here.
        objFunciones.ExecuteSql("INSERT INTO FacProveedores (" & sCampos & ") VALUES (" & sValores & ")")
    End Sub

End Class
