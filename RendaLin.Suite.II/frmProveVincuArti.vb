' Creates a supplier purchase quote for one article reference and links it to an event. On load,
' the form fills a supplier lookup filtered by sRef, a contract lookup and a list of contract
' states. Picking a contract copies its four clause memos into editable fields. Picking a supplier
' fills the cost. The select button checks the supplier, contract and cost, then CrearPresupuesto
' inserts one line, inserts the header with supplier and contract data, recalculates prices and
' writes the totals back to the header. The caller must set the public fields before showing the
' form, because Load already reads sRef.
Imports Google.Apis.Drive.v3.Data

Public Class frmProveVincuArti

    ''' <summary>
    ''' The caller fills these before the form loads: sRef filters the supplier lookup and names the
    ''' article, and CrearPresupuesto reads the event id, event name and the two dates.
    ''' </summary>
    Public nIdEvento As Long
    Public sRef As String
    Public fInicio As Date
    Public fFin As Date
    Public sNombreEvento As String
    Public nTipoEvento As Integer

    Private Sub frmProveVincuArti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarProveedoresVinculoRef(slueViewProveedor, slueProveedor, sRef)

        objSlueGrid.CargarContratosPresupuesto(slueContratosView, slueContratos)

        ' These texts must match the Case labels in cboEstadoContrato_TextChanged exactly, because
        ' that handler picks the label colours by comparing strings.
        cboEstadoContrato.Properties.Items.Add("Pendiente")
        cboEstadoContrato.Properties.Items.Add("Enviado")
        cboEstadoContrato.Properties.Items.Add("Firmado / Recibido")
        cboEstadoContrato.Properties.Items.Add("Rechazado")
        cboEstadoContrato.SelectedIndex = 0

        ' Defaults the signed date to now; CrearPresupuesto stores it only when the editor still
        ' holds a date.
        dtFContratoFirmado.EditValue = Now

    End Sub

    ''' <summary>
    ''' An empty selection hides both panels; otherwise the chosen contract's memos are loaded
    ''' before the panels are shown.
    ''' </summary>
    Private Sub slueContratos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueContratos.Closed
        If slueContratos.Text = "" Then
            PanelControl1.Visible = False
            PanelControl2.Visible = False
        Else
            CargarContrato(slueContratos.EditValue)
            PanelControl1.Visible = True
            PanelControl2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Looks the contract up by numID and copies only the four memo columns into the form. If no
    ''' row matches, the memos keep their previous text.
    ''' </summary>
    Private Sub CargarContrato(ByVal nId As Integer)
        Dim sSql As String

        sSql = "SELECT numID, strNombre, memExtraordiarias, memEspeciales, memAdicionales, memGenerales " & _
               "FROM ContratosPresupuestos " & _
               "WHERE numID=" & nId

        With objFunciones.LlenarDataTable(sSql)
            If .Rows.Count > 0 Then
                With .Rows(0)
                    memExtraordiarias.Text = objFunciones.QuitarNulo(.Item("memExtraordiarias"))
                    memEspeciales.Text = objFunciones.QuitarNulo(.Item("memEspeciales"))
                    memAdicionales.Text = objFunciones.QuitarNulo(.Item("memAdicionales"))
                    memGenerales.Text = objFunciones.QuitarNulo(.Item("memGenerales"))
                End With
            End If
        End With

    End Sub

    Private Sub cboEstadoContrato_TextChanged(sender As Object, e As EventArgs) Handles cboEstadoContrato.TextChanged
        ' A blank state is replaced by "Pendiente". Any text outside the four known states falls
        ' to Case Else and gets the WhiteSmoke/black colours.
        If cboEstadoContrato.Text = "" Then cboEstadoContrato.Text = "Pendiente"

        Select Case cboEstadoContrato.Text

            Case "Pendiente"
                lblEstadoContrato.Appearance.BackColor = Color.Red
                lblEstadoContrato.Appearance.ForeColor = Color.White

            Case "Firmado / Recibido"
                lblEstadoContrato.Appearance.BackColor = Color.Gold
                lblEstadoContrato.Appearance.ForeColor = Color.Black

            Case "Enviado"
                lblEstadoContrato.Appearance.BackColor = Color.LimeGreen
                lblEstadoContrato.Appearance.ForeColor = Color.White

            Case "Rechazado"
                lblEstadoContrato.Appearance.BackColor = Color.Black
                lblEstadoContrato.Appearance.ForeColor = Color.White

            Case Else
                lblEstadoContrato.Appearance.BackColor = Color.WhiteSmoke
                lblEstadoContrato.Appearance.ForeColor = Color.Black

        End Select
        ' The label repeats the state after a prefix, e.g. "Enviado" shows "F. Enviado".
        lblFirm.Text = "F. " & cboEstadoContrato.Text
    End Sub

    Private Sub slueProveedor_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueProveedor.Closed
        If slueProveedor.Text = "" Then Exit Sub

        ' Finds the selected supplier's row by its key and takes column index 4 as the cost, so
        ' this depends on the column order of the lookup's data source.
        With CType(slueProveedor.Properties.GetRowByKeyValue(slueProveedor.EditValue), DataRowView)
            txtCoste.EditValue = CType(.Row.ItemArray(4), Single)
        End With
    End Sub

    ''' <summary>
    ''' Checks run in order (supplier, contract, non-zero cost), so each click reports only the
    ''' first problem. The form closes only after CrearPresupuesto returns.
    ''' </summary>
    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click
        If slueProveedor.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
            slueProveedor.ShowPopup()
        ElseIf slueContratos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Contrato", False, False, False, "", "")
            slueContratos.ShowPopup()
        ElseIf txtCoste.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Precio de Coste", False, False, False, "", "")
            txtCoste.Focus()
        Else
            CrearPresupuesto()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Order matters: the line is inserted first and the header second, because the price
    ''' recalculation and the IVA summary read both by the quote number before the header totals are
    ''' updated.
    ''' </summary>
    Private Sub CrearPresupuesto()
        Dim sNumPresupuesto As String
        Dim sSql As String
        Dim sCam As String
        Dim sVal As String
        Dim nId As Long

        ' The counter key includes the current year, so each year numbers its quotes separately
        ' under series "A", and that number is then composed into the document number.
        sNumPresupuesto = objFunciones.Contador("PRESUPUESTOSCOMPRAS" & Year(Now), "A")
        sNumPresupuesto = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumPresupuesto)

        ' One counter value serves as both the line id and nNumLineaDocumento.
        nId = objFunciones.Contador("ContadorLineasDocs", "A")

        'PRIMERO INSERTAMOS LAS LÍNEAS
        sCam = "nIdConPreProve"
        sVal = nId

        sCam += ",strNumPresupuesto"
        sVal = sVal & ",'" & sNumPresupuesto & "'"

        sCam += ",nNumLineaDocumento"
        sVal = sVal & "," & nId

        sCam += ",strReferencia"
        sVal = sVal & ",'" & Replace(sRef, "'", "''") & "'"

        sCam += ",strDescripcion"
        ' The description is read from Articulos by matching strReferencia to sRef.
        sVal = sVal & ",'" & objFunciones.CaracterNoValido(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")) & "'"

        ' Every line created here gets warehouse 1, quantity 1 and numTipoIVA 21.
        sCam += ",numCdAlmacen"
        sVal = sVal & ",1"

        sCam += ",numCantidad"
        sVal = sVal & ",1"

        sCam += ",numCoste"
        sVal = sVal & "," & objFunciones.PuntosXComas(txtCoste.EditValue, False)

        sCam += ",numTipoIVA"
        sVal = sVal & ",21"


        ' Rental companies also store the day count, counting both ends: fInicio on the 1st and
        ' fFin on the 3rd gives DateDiff 2 + 1 = 3 days, and the same day gives 1.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            sCam += ",numDiasAlq"
            sVal = sVal & "," & CInt(DateDiff(DateInterval.Day, fInicio, fFin) + 1)

            sCam += ",numCoeficiente"
            sVal = sVal & "," & 1

            'SI SON FECHAS DE ALQUILER INICIO Y FIN EN CONTRO Y EN LA TABLA FIRST SE AÑADEN ESTOS DOS CAMPOS QUE NO SE MUESTRAN EN
            'EL CONTRO PERO NECESARIOS EN LA TABLA FIRST
            sCam += ",fecFechaInicio"
            sVal = sVal & ",'" & Format(fInicio, "dd/MM/yyyy") & "'"

            sCam += ",fecFechaFin"
            sVal = sVal & ",'" & Format(fFin, "dd/MM/yyyy") & "'"
        End If

        sSql = "INSERT INTO ConPreProveedores (" & sCam & ") VALUES (" & sVal & ")"
        objFunciones.ExecuteSql(sSql)

        'CABECERA PRESUPUESTO
        sCam = "strNumPresupuesto"
        ' The header reuses the same quote number, which links it to the line inserted above.
        sVal = "'" & objFunciones.QuitarNulo(sNumPresupuesto) & "'"

        sCam += ",fecFecha"
        sVal = sVal & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sCam += ",fecFechaSolicitud"
        ' The request and delivery dates are always fInicio and fFin, whether or not the company
        ' is a rental company.
        sVal = sVal & ",'" & Format(fInicio, "dd/MM/yyyy") & "'"

        sCam += ",fecFechaEntrega"
        sVal = sVal & ",'" & Format(fFin, "dd/MM/yyyy") & "'"

        sCam += ",strSerie"
        sVal = sVal & ",'A'"

        sCam += ",numCdProvedor"
        sVal = sVal & "," & slueProveedor.EditValue

        sCam += ",numIdEvento"
        sVal = sVal & "," & nIdEvento

        sCam += ",strObserva"
        sVal = sVal & ",'" & objFunciones.CaracterNoValido(sNombreEvento) & "'"

        sCam += ",strEstado"
        ' This is the quote's own state and is always "Pendiente". The contract state chosen on
        ' the form goes to strEstadoContrato.
        sVal = sVal & ",'Pendiente'"

        'Datos proveedor
        sSql = "SELECT * " &
               "FROM Proveedores " &
               "WHERE numCdProveedor=" & slueProveedor.EditValue

        With objFunciones.LlenarDataTable(sSql)
            If .Rows.Count > 0 Then
                With .Rows(0)

                    sCam += ",numCdRepresentante" : sVal = sVal & "," & objFunciones.QuitarNuloN(.Item("numCdRepresentante"))
                    sCam += ",numCdFormaPago" : sVal = sVal & "," & objFunciones.QuitarNuloN(.Item("numCdFormaPago"))
                    sCam += ",numCdTransportista" : sVal = sVal & "," & objFunciones.QuitarNuloN(.Item("numCdTransportista"))

                    sCam += ",strRegiIva" : sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(.Item("strRegiIva")), "'", "''") & "'"
                    sCam += ",numTipoIva" : sVal = sVal & "," & objFunciones.PuntosXComas(.Item("numTipoIva"), False)

                    ' CType of a Boolean to Long gives -1 for True and 0 for False.
                    sCam += ",bolAlquiler" : sVal = sVal & "," & CType(objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler, Long)

                    sCam += ",numIdDomReco" : sVal = sVal & "," & objFunciones.PuntosXComas(.Item("numCdDomiReco"), False)
                    ' The address is joined as street - postal code - town - province - country,
                    ' with quotes doubled.
                    sCam += ",strDomicilio" : sVal = sVal & ",'" & Replace(.Item("strDomici") & " - " & .Item("strCodPos") & " - " & .Item("strPoblaci") & " - " & .Item("strProvinc") & " - " & .Item("strPais"), "'", "''") & "'"

                    sCam += ",numCdCtaBancaria" : sVal = sVal & "," & objFunciones.QuitarNuloN(.Item("numCdCtaBancaria"))
                    sCam += ",strNomProve" : sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(.Item("strNombre")), "'", "''") & "'"
                    ' The time is stored as text, e.g. "09:05".
                    sCam += ",Hora" : sVal = sVal & ",'" & Format(Now, "HH:mm") & "'"
                    sCam += ",bolMonoIva" : sVal = sVal & "," & CLng(.Item("bolMonoIva"))
                    sCam += ",strNifCif" : sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(.Item("strNif")), "'", "''") & "'"
                    sCam += ",strIdOperario" : sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
                    sCam += ",strBancoCobro" : sVal = sVal & ",'" & Replace(objFunciones.QuitarNulo(.Item("strBancoPago")), "'", "''") & "'"

                    ' The memos are read from the form controls, so edits made after the contract
                    ' was loaded are saved.
                    sCam += ",memGenerales" : sVal = sVal & ",'" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
                    sCam += ",memEspeciales" : sVal = sVal & ",'" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"
                    sCam += ",memAdicionales" : sVal = sVal & ",'" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"
                    sCam += ",memExtraordiarias" : sVal = sVal & ",'" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"

                    sCam += ",strEstadoContrato" : sVal = sVal & ",'" & Replace(cboEstadoContrato.Text, "'", "''") & "'"

                    ' FContratoFirmado is included only when the editor holds a date; otherwise
                    ' the column is omitted from the insert.
                    If IsDate(dtFContratoFirmado.EditValue) Then
                        sCam += ",FContratoFirmado" : sVal = sVal & ",'" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
                    End If

                End With
            End If
        End With

        sSql = "INSERT INTO PreProveedores (" & sCam & ") VALUES (" & sVal & ")"
        objFunciones.ExecuteSql(sSql)

        'CALCULOS LINEAS

        sSql = "SELECT * FROM ConPreProveedores WHERE strNumPresupuesto='" & sNumPresupuesto & "'"

        ' Recalculates the prices of the quote's lines, using numCoste as the price field and the
        ' rental flag from configuration.
        modCalculos.RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreProve", sNumPresupuesto, "ConPreProveedores", objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler, "numCoste", False)

        'RESUMEN
        Dim clsRI As New ctlResumenIva
        ' The summary totals are read back from clsRI and written into the header by the UPDATE
        ' below.
        clsRI.CalcularResumenIva("numTotalPresupuesto", "Pre Com", sNumPresupuesto, "PreProveedores", "ConPreProveedores", "strNumPresupuesto", 0, False, 0, 0, 0, 0, False, "numCoste", 0, 0, 0, False, 0)

        'ACTUALIZACION IMPORTES EN CABECERA
        sSql = "UPDATE PreProveedores " &
               "SET numImpBruto=" & objFunciones.PuntosXComas(clsRI.TotalBruto, False) & ", " &
               "numTotalImporte=" & objFunciones.PuntosXComas(clsRI.BaseImponible, False) & ", " &
               "numTotalIva=" & objFunciones.PuntosXComas(clsRI.TotalIva, False) & ", " &
               "numTotalPresupuesto=" & objFunciones.PuntosXComas(clsRI.TotalDocumento, False) & " " &
               "WHERE strNumPresupuesto='" & sNumPresupuesto & "'"

        objFunciones.ExecuteSql(sSql)

    End Sub
End Class
