' Recalculates a customer delivery note's figures per statistical heading, and sets which toolbar
' items and buttons the form shows in each editing mode. CalcularPartidasEstadisticas groups the
' note's lines by the article's strCdPartEstad and upserts one PartEstad_Docu row per code. It
' then sums those group figures into one PartEstad_Total row, shows the totals in the weight,
' packages and watts boxes, and writes them to the AlbClientes header. VisualizacionBotonesBarra
' only toggles Visible flags, and each mode sets just part of the controls, so the others keep
' whatever an earlier call left.
Option Strict Off
Option Explicit On
Imports System.Data

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' sNumero is the delivery note number; every query below is scoped to it and to the document
    ''' type 'Alb Ven'.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        Dim sSlq As String
        Dim vReg As DataRow
        Dim oTablaAux As DataTable
        Dim rRs As DataTable
        Dim vRegAux As DataRow
        Dim sSet As String
        Dim sValues As String
        Dim sDato As String
        Dim fPeso As Single
        Dim fVatios As Single
        Dim fVolumen As Single
        Dim fPallets As Single
        Dim sCdPartEstad As String

        ' Single quotes are doubled once here so the same value can sit inside every quoted SQL
        ' literal below; the Select Case call reverses this before passing the number on.
        sNumero = Replace(sNumero, "'", "''")

        ' The inner joins leave out lines whose reference has no Articulos row or whose code has
        ' no PartEstad row, so such lines count in no total. The Pallets expression is close to
        ' numCantidad / numBultosPalets and gives 0 when numBultosPalets is 0, avoiding division
        ' by zero. For example, 24 units with 12 per pallet give 24*12/12.00001/12.00001, about
        ' 1.99999, which the group ROUND makes 2.
        sSlq = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConAlbClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConAlbClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConAlbClientes.numCantidad),2) AS Vatios, " & _
            "ROUND(Sum(ConAlbClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, " & _
            "ROUND(Sum(ConAlbClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " & _
            "FROM (ConAlbClientes INNER JOIN Articulos ON ConAlbClientes.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad " & _
                "WHERE " & _
                "ConAlbClientes.strNumAlbaran='" & sNumero & "' " & _
                "GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"


        ' One row per statistical code, holding the summed Importe, Peso, Vatios, Volumen and
        ' Pallets for this note.
        oTablaAux = objFunciones.LlenarDataTable(sSlq)

        ' With no grouped rows, PartEstad_Total and the form boxes are left untouched. The header
        ' update at the end still runs with the zero accumulators, setting numVatios, numPeso and
        ' numBultos to 0.
        If oTablaAux.Rows.Count > 0 Then
            For Each vReg In oTablaAux.Rows
            ' The code is escaped because it is embedded in the lookup, the update and the insert
            ' below.
            sCdPartEstad = Replace(objFunciones.QuitarNulo(vReg.Item("strCdPartEstad")), "'", "''")
            'Vemos si existe la PE en la tabla del documento
            sSlq = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & sNumero & "' AND sTipoDoc='Alb Ven' AND strCdPartEstad='" & sCdPartEstad & "'"

            rRs = objFunciones.LlenarDataTable(sSlq)
            ' A row keyed by note number, 'Alb Ven' and code decides between updating and
            ' inserting; the loop never deletes rows.
            If rRs.Rows.Count > 0 Then

                'Actualizamos
                vRegAux = rRs.Rows(0)

                ' Only the numeric columns are refreshed on update; strDescripcion keeps the value
                ' written when the row was inserted.
                sSet = "Importe = " & objFunciones.PuntosXComas(vReg.Item("Importe"), False)
                sSet = sSet & ",Peso=" & objFunciones.PuntosXComas(vReg.Item("Peso"), False)
                sSet = sSet & ",Volumen=" & objFunciones.PuntosXComas(vReg.Item("Volumen"), False)
                sSet = sSet & ",Pallets=" & objFunciones.PuntosXComas(vReg.Item("Pallets"), False)
                sSet = sSet & ",Vatios=" & objFunciones.PuntosXComas(vReg.Item("Vatios"), False)


                sSlq = "UPDATE PartEstad_Docu SET " & sSet & " WHERE strNumDocumento='" & sNumero & "' AND sTipoDoc='Alb Ven' AND strCdPartEstad='" & sCdPartEstad & "'"

                objFunciones.ExecuteSql(sSlq)

            Else

                'Insertamos
                sValues = "INSERT INTO PartEstad_Docu (strNumDocumento,sTipoDoc,strCdPartEstad,strDescripcion,Importe,Peso,Volumen,Pallets,Vatios)"
                sValues = sValues & " VALUES ("
                sDato = "'" & sNumero & "'"
                sDato = sDato & ",'Alb Ven'"
                sDato = sDato & ",'" & sCdPartEstad & "'"
                sDato = sDato & ",'" & Replace(objFunciones.QuitarNulo(vReg.Item("strDescripcion")), "'", "''") & "'"
                sDato = sDato & "," & objFunciones.PuntosXComas(vReg.Item("Importe"), False)
                ' "PESO" finds the Peso alias because DataRow column lookup ignores case.
                sDato = sDato & "," & objFunciones.PuntosXComas(vReg.Item("PESO"), False)
                sDato = sDato & "," & objFunciones.PuntosXComas(vReg.Item("Volumen"), False)
                sDato = sDato & "," & objFunciones.PuntosXComas(vReg.Item("Pallets"), False)
                sDato = sDato & "," & objFunciones.PuntosXComas(vReg.Item("Vatios"), False)

                sSlq = sValues & sDato & ")"

                objFunciones.ExecuteSql(sSlq)

            End If


            ' The accumulators start at 0 on each call, so these totals come from the rows read
            ' above.
            fVatios = fVatios + objFunciones.QuitarNuloN(vReg.Item("Vatios"))
            fPeso = fPeso + objFunciones.QuitarNuloN(vReg.Item("PESO"))
            fVolumen = fVolumen + objFunciones.QuitarNuloN(vReg.Item("Volumen"))
            fPallets = fPallets + objFunciones.QuitarNuloN(vReg.Item("Pallets"))
            Next


            ' Only weight and watts are rounded here. Pallets per group are already whole numbers,
            ' so their sum stays whole; Volumen is summed as a Single without a further rounding
            ' step.
            fPeso = objFunciones.Redondear(fPeso, 2)
            fVatios = objFunciones.Redondear(fVatios, 2)


            ' This branches on whether the note already has a row in PartEstad_Total. "I"
            ' means there is none, so the total row is inserted. "U" means it already
            ' exists, so the total row is updated.
            Select Case AccionPartEstadTotal(Replace(sNumero, "''", "'"), "Alb Ven")

                ' The total row stores only Peso, Vatios, Volumen and Pallets for the note;
                ' Importe is kept per code in PartEstad_Docu, not here.
                Case "I"

                    sSet = "strNumDocumento"
                    sDato = "'" & sNumero & "'"
                    sSet = sSet & ",sTipoDoc"
                    sDato = sDato & ",'Alb Ven'"
                    sSet = sSet & ",Peso"
                    sDato = sDato & "," & objFunciones.PuntosXComas(fPeso, False)
                    sSet = sSet & ",Vatios"
                    sDato = sDato & "," & objFunciones.PuntosXComas(fVatios, False)
                    sSet = sSet & ",Volumen"
                    sDato = sDato & "," & objFunciones.PuntosXComas(fVolumen, False)
                    sSet = sSet & ",Pallets"


                    sDato = sDato & "," & objFunciones.PuntosXComas(fPallets, False)


                    sSlq = "INSERT INTO PartEstad_Total (" & sSet & ") VALUES (" & sDato & ")"

                    objFunciones.ExecuteSql(sSlq)


                ' Refreshes the same four totals as the insert branch, keyed by note number and
                ' 'Alb Ven'.
                Case "U"
                    sSet = "Peso=" & objFunciones.PuntosXComas(fPeso, False)
                    sSet = sSet & ",Volumen=" & objFunciones.PuntosXComas(fVolumen, False)
                    sSet = sSet & ",Pallets=" & objFunciones.PuntosXComas(fPallets, False)
                    sSet = sSet & ",Vatios=" & objFunciones.PuntosXComas(fVatios, False)
                    sSlq = "UPDATE PartEstad_Total SET " & sSet & " WHERE strNumDocumento='" & sNumero & "' AND sTipoDoc='Alb Ven'"

                    objFunciones.ExecuteSql(sSlq)

            End Select

            ' The pallet total is what the form shows as packages (txtBultos) and what the header
            ' stores as numBultos.
            txtPeso.EditValue = fPeso
            txtBultos.EditValue = fPallets
            Me.txtTotVatios.EditValue = fVatios
        End If


        ' This runs whether or not any grouped rows were found, so the header always matches the
        ' latest recalculation.
        sSlq = "UPDATE AlbClientes SET numVatios=" & objFunciones.PuntosXComas(fVatios, False) & _
                ", numPeso=" & objFunciones.PuntosXComas(fPeso, False) & _
                ", numBultos=" & objFunciones.PuntosXComas(fPallets, False) & _
                " WHERE strNumAlbaran='" & sNumero & "'"
        objFunciones.ExecuteSql(sSlq)

    End Sub

    ''' <summary>
    ''' sModo is one of "CANCELAR", "CONSULTAS", "EDITAR" or "ALTAS"; any other value changes
    ''' nothing.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)
        Select Case sModo
            Case "CANCELAR"
                nbWeb.Visible = False
                nbCrm.Visible = False
                nbLaser.Visible = False
                nbVerOrdenCarga.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                nbDevolucionAlq.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                picCerrado.Visible = False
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


                ' In view mode the CRM item appears only when an event id greater than 0 is
                ' loaded, and the web item only when its caption is not empty.
                If Me.txtIdEvento.EditValue > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If

                If Not nbWeb.Caption = "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If

                ' When both flags are set, UtilEan hides nbDevolucionAlq again and shows
                ' nbVerOrdenCarga and nbLaser. With neither flag set, these three items keep their
                ' previous visibility.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                    nbDevolucionAlq.Visible = True
                End If
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    nbDevolucionAlq.Visible = False
                    nbVerOrdenCarga.Visible = True
                End If
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                    If objConfiguracion.struConfiGeneral.UtilEan Then nbLaser.Visible = True
                End If
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnRepre.Visible = False
                btnDomicilios.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                btnActuFechas.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True
                ' CONSULTAS never sets aceFactElec, aceVencimientos or the sent and printed check
                ' boxes, so their visibility comes from an earlier mode.
                CtlBarraMtoGestion1.aceUtilidades.Visible = True


            ' EDITAR leaves nbWeb, nbCrm, nbLaser, nbDevolucionAlq and aceUtilidades as the
            ' previous mode set them.
            Case "EDITAR"
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnRepre.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                If objConfiguracion.struConfiGeneral.UtilEan Then nbVerOrdenCarga.Visible = True
                ' The date update button is offered only for rental notes, in both edit and new
                ' modes.
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                tnpAñadir.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                lblUltimoNum.Visible = False

            Case "ALTAS"

                If Not nbWeb.Caption = "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If
                nbCrm.Visible = False
                CtlBarraMtoGestion1.aceFactElec.Visible = False
                ' With the rental flag off, nbDevolucionAlq and nbLaser keep whatever visibility
                ' an earlier mode gave them.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                    nbDevolucionAlq.Visible = False
                End If
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                    nbLaser.Visible = False
                End If
                nbVerOrdenCarga.Visible = False
                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnRepre.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                If chkAlquiler.Checked Then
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
