' Refreshes everything tied to the supplier in txtCodigo: validation rules, the utility pages, the
' notification badges on CtlBarraMto, the report format pickers and default combo values. It also
' creates the supplier's accounting sub-account and default collection address, and deletes
' suppliers. CargarDatosVinculados is the hub. It stores the code in nCodigoProActual, reloads
' only the utility pages currently on screen, looks up VAT rates and refreshes the badges. Several
' routines write straight to tables through objFunciones.ExecuteSql with SQL built from the form's
' controls, so txtCodigo must hold the intended supplier before they run.
Option Explicit On

Imports System.Drawing
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.Model
Imports Google.Apis.Drive.v3.Data

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos y Funciones"
    ''' <summary>
    ''' When bCancelar is False, attaches one shared IsNotBlank warning rule to the mandatory
    ''' editors in Manual mode, so checks run only when the provider is asked to validate. When it
    ''' is True, sets the mode to None and clears the error icons from the same editors.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        ' A single rule instance serves every editor, so changing its text or operator affects all
        ' of them.
        Dim crCampoObligato As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule

        If Not (bCancelar) Then
            With crCampoObligato
                .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual

            DxValidationProvider1.SetValidationRule(Me.txtNombre, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.txtCif, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.dtFechaAlta, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.txtDomicilio, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.txtCodPos, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.txtPoblacion, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.slueTipoIva, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.txtProvincia, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.slueFormaPago, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.slueTransportista, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.slueRepresentante, crCampoObligato)
            DxValidationProvider1.SetValidationRule(Me.slueTipoIva, crCampoObligato)

        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None

            DxValidationProvider1.RemoveControlError(Me.txtNombre)
            DxValidationProvider1.RemoveControlError(Me.txtCif)
            DxValidationProvider1.RemoveControlError(Me.dtFechaAlta)
            DxValidationProvider1.RemoveControlError(Me.txtDomicilio)
            DxValidationProvider1.RemoveControlError(Me.txtCodPos)
            DxValidationProvider1.RemoveControlError(Me.txtPoblacion)
            DxValidationProvider1.RemoveControlError(Me.slueTipoIva)
            DxValidationProvider1.RemoveControlError(Me.txtProvincia)
            DxValidationProvider1.RemoveControlError(Me.slueFormaPago)
            DxValidationProvider1.RemoveControlError(Me.slueTransportista)
            DxValidationProvider1.RemoveControlError(Me.slueRepresentante)
            DxValidationProvider1.RemoveControlError(Me.slueTipoIva)

        End If
    End Sub
    ''' <summary>
    ''' Does nothing for supplier code 0. Otherwise it shows the incidences keyed by the code as
    ''' text, with the supplier name in the title.
    ''' </summary>
    Private Sub Incidencias()
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        objAuxiliares.MostrarIncidenciasDoc(CStr(txtCodigo.EditValue), "Proveedores", "Incidencias del Proveedor " & txtNombre.Text, "", False)
    End Sub
    Private Sub CargarDatosVinculados()
        'Cargar Datos Vinculados
        nCodigoProActual = CLng(txtCodigo.EditValue)

        CargarVtosPendientes()

        LlenarGrafico()

        ' Each utility page is refreshed only if it is currently selected: 1 documents, 2
        ' treasury, 3 movements, 4 references. Pages 1 and 3 also require main page 1; pages 2 and
        ' 4 do not.
        If NavigationUtilidades.SelectedPageIndex = 2 Then TesoreriaProveedor()
        If NavigationMAIN.SelectedPageIndex = 1 Then
            If NavigationUtilidades.SelectedPageIndex = 1 Then ControlCargaDocumentos()
        End If
        If NavigationMAIN.SelectedPageIndex = 1 Then
            If NavigationUtilidades.SelectedPageIndex = 3 Then ControlCargaMovimientos()
        End If

        If NavigationUtilidades.SelectedPageIndex = 4 Then CargarRefProve()  'Referencias Presupuesto

        ' VAT and RE percentages are looked up in TiposIva by the code in slueTipoIva, so that
        ' editor must already hold the supplier's type.
        txtPorIva.EditValue = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", slueTipoIva.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
        txtPorRe.EditValue = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", slueTipoIva.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")

        cmdEtiquetasTrasnporte.Visible = True
        NotificacionesBarra()

        ' Clears the shared sItemBuscarKeyDown once the supplier is fully loaded.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    ''' <summary>
    ''' Same last-green-wins filter choice as ControlCargaMovimientos, except EditValue is
    ''' concatenated without CInt, so its string form goes into the filter.
    ''' </summary>
    Private Sub ControlCargaDocumentos()
        If CtlDocumentosII1.nbPreC.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & txtCodigo.EditValue
        If CtlDocumentosII1.nbPedC.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & txtCodigo.EditValue
        If CtlDocumentosII1.nbAlbC.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & txtCodigo.EditValue
        If CtlDocumentosII1.nbFacC.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & txtCodigo.EditValue

        CtlDocumentosII1.CargarDocumentos()
    End Sub
    ''' <summary>
    ''' Runs three count queries: attachments, conversations and incidences. Any rows turn the badge
    ''' red with white text and the count, so 3 attachment rows show "Adjuntos (3)". No rows reset
    ''' the badge and its plain caption. The attachment query filters on 'Proveedor', while the
    ''' other two filter on 'PROVEEDORES'.
    ''' </summary>
    Private Sub NotificacionesBarra()
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Proveedor' AND strNumDoc='" & CStr(txtCodigo.EditValue) & "' "
        Dim DtRegExi As DataTable = objFunciones.LlenarDataTable(lSql)
        If DtRegExi.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White

            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & DtRegExi.Rows.Count & ")"
        Else
            ' The colours are reset to Color.Empty first, so under palettes other than the two
            ' named ones the badge falls back to its default look instead of staying red.
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDoc='PROVEEDORES' "
        DtRegExi = objFunciones.LlenarDataTable(lSql)
        If DtRegExi.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White

            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & DtRegExi.Rows.Count & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDocumento='PROVEEDORES' "
        DtRegExi = objFunciones.LlenarDataTable(lSql)
        If DtRegExi.Rows.Count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White

            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & DtRegExi.Rows.Count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If
    End Sub
    ''' <summary>
    ''' Fills four search lookups with report formats, one per purchasing document group, reusing
    ''' the same two-column design. Display and value are both sNombreReport, so each editor's
    ''' EditValue is the report name.
    ''' </summary>
    Private Sub CargarFormatosImpresion()
        Dim myDCGridView As New DiseñoGrid
        Dim lSql As String
        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Compras'"

        myDCGridView.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"},
                                               {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(myDCGridView, slueViewFormatoPre, slueFormatoPre, lSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)

        slueFormatoPre.Properties.DisplayMember = "sNombreReport"
        slueFormatoPre.Properties.ValueMember = "sNombreReport"

        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(myDCGridView, slueViewFormatoPed, slueFormatoPed, lSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)

        slueFormatoPed.Properties.DisplayMember = "sNombreReport"
        slueFormatoPed.Properties.ValueMember = "sNombreReport"

        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(myDCGridView, slueViewFormatoAlb, slueFormatoAlb, lSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)

        slueFormatoAlb.Properties.DisplayMember = "sNombreReport"
        slueFormatoAlb.Properties.ValueMember = "sNombreReport"

        lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(myDCGridView, slueViewFormatoFac, slueFormatoFac, lSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300)

        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"
    End Sub
    ''' <summary>
    ''' Only combos that are empty get a default, so values already loaded for a supplier are kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        'Asignar Valores por Defecto
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If cboMesNcobro.Text = "" Then cboMesNcobro.EditValue = "00-Ninguno"
        If cboTipoFacturacion.Text = "" Then cboTipoFacturacion.EditValue = "Normal"

    End Sub
    ''' <summary>
    ''' Builds and stores the supplier's sub-account unless the account is marked editable. The
    ''' prefix is "41" when chkAcreedor is checked and "40" otherwise, followed by zeros and then
    ''' the code. Because the text box is cleared first, PadRight on "" gives only zeros. With
    ''' DigitosConta 10 and Codigo "25" that is 10-2-2 = 6 zeros, so the result is 4000000025. A
    ''' code longer than DigitosConta-2 makes the width negative, and PadRight then throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub AltaSubCuenta(Codigo As String, Titulo As String)

        If chkCuentaEditable.Checked = True Then Exit Sub

        txtCtaContable.Text = ""

        If chkAcreedor.Checked Then
            txtCtaContable.Text = "41" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) & Codigo
        Else
            txtCtaContable.Text = "40" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) & Codigo
        End If
        Dim lSql As String
        ' Delete-then-insert replaces any sub-account with the same code. The new row has
        ' bolNoEditar set to 1 and the first two digits, 40 or 41, as strEpigrafe.
        lSql = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(lSql)

        lSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES (" +
               "'" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Microsoft.VisualBasic.Left(txtCtaContable.Text, 2) & "')"
        objFunciones.ExecuteSql(lSql)

    End Sub
    ''' <summary>
    ''' Creates a collection address only when the supplier has none in DomRecoProv, copying the
    ''' form's address fields. The new ID comes from ContadorPorMaximo. The routine then links the
    ''' address as the supplier's numCdDomiReco, reloads the address picker and writes a one-line
    ''' summary.
    ''' </summary>
    Private Sub AltaDomicilio()
        Dim lSql As String

        lSql = "SELECT * FROM DomRecoProv WHERE numIdProve=" & CInt(txtCodigo.EditValue)
        Dim dtData As DataTable = objFunciones.LlenarDataTable(lSql)
        If dtData.Rows.Count > 0 Then Exit Sub

        Dim strIdDom As Object = objFunciones.ContadorPorMaximo("DomRecoProv", "numIdDomReco")
        Dim strCampos As String, strValores As String
        strCampos = "numIdDomReco" : strValores = strIdDom
        strCampos += ",numIdProve" : strValores += "," & CInt(txtCodigo.EditValue)
        strCampos += ",strNombre" : strValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombre.Text)) & "'"
        strCampos += ",strNif" : strValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCif.Text)) & "'"
        strCampos += ",strDomici" : strValores += ",'" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "'"
        strCampos += ",strCodPos" : strValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCodPos.Text)) & "'"
        strCampos += ",strPoblaci" : strValores += ",'" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "'"
        strCampos += ",strProvinc" : strValores += ",'" & objFunciones.CaracterNoValido(txtProvincia.Text) & "'"
        strCampos += ",strPais" : strValores += ",'" & objFunciones.CaracterNoValido(txtPais.Text) & "'"
        strCampos += ",strTelefo" : strValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtTel.Text)) & "'"
        strCampos += ",strFax" : strValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtFax.Text)) & "'"

        lSql = "INSERT INTO DomRecoProv (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(lSql)

        ' strIdDom is an Object from ContadorPorMaximo; CInt converts it for the UPDATE, while the
        ' INSERT above used it through string concatenation.
        lSql = "UPDATE Proveedores SET numCdDomiReco=" & CInt(strIdDom) & " WHERE numCdProveedor=" & CInt(txtCodigo.EditValue)
        objFunciones.ExecuteSql(lSql)

        ' EditValue is set before CargarDomicilioCli reloads the picker's data, and the row lookup
        ' below uses that key.
        slueDomiEnvio.EditValue = strIdDom
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        'Infromacion Domicilio
        Dim DrwReg As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        ' If the key is not found in the reloaded data, the summary is left empty.
        If DrwReg Is Nothing Then
            txtInfoDomicilio.Text = ""
            Exit Sub
        End If

        'Aquí sí obtenemos un valor
        txtInfoDomicilio.Text = CType(DrwReg, DataRowView).Row.ItemArray(1)
        txtInfoDomicilio.Text += "   " & CType(DrwReg, DataRowView).Row.ItemArray(3)
        txtInfoDomicilio.Text += "   " & CType(DrwReg, DataRowView).Row.ItemArray(4)
        txtInfoDomicilio.Text += "   " & CType(DrwReg, DataRowView).Row.ItemArray(5)
        txtInfoDomicilio.Text += "   " & CType(DrwReg, DataRowView).Row.ItemArray(6)
    End Sub
    ''' <summary>
    ''' Refuses to delete when ControlDeMovimientosProve reports movements, and offers to open
    ''' InfoProveedor.txt from the user's PDF path. Otherwise it switches the bar to ELIMINAR mode
    ''' and asks for confirmation. Yes logs the deletion, removes the supplier with its ConProve and
    ''' DomRecoProv rows, clears the form and returns to CONSULTAS. No returns to CONSULTAS without
    ''' changes.
    ''' </summary>
    Private Sub Eliminar()
        Dim Res As MsgBoxResult
        Dim archivo As String
        Dim lSql As String

        Dim bol As Boolean

        bol = objFunciones.ControlDeMovimientosProve(txtCodigo.EditValue, txtNombre.Text)
        If bol = True Then
            Res = objMsgBoxVoz.Show("No se puede Eliminar un Proveedor con Movimientos" & vbNewLine &
                                   "¿Desea Ver el Informe de Movimientos?", False, True, False, "", "")
            If Res = vbYes Then
                archivo = objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoProveedor.txt"
                objSuite.ProcesadorTexto(frmPrincipal, archivo)
            End If
        Else
            nbModoBarra.Caption = "ELIMINAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red

            CtlBarraMto.ControlModo("ELIMINAR")


            Res = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            If Res = vbYes Then
                Dim strObservaciones As String = "ELIMINADO" & vbNewLine & CStr(txtCodigo.EditValue) & " " & txtNombre.Text
                ' The log entry is written before anything is deleted, while the code and name are
                ' still on screen.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Proveedores", CStr(txtCodigo.EditValue), strObservaciones)

                objFunciones.Eliminar_Registro("Proveedores", "numCdProveedor", CStr(txtCodigo.EditValue), "'", "", "")

                ' The DomRecoProv and ConProve deletes run after Eliminar_Registro but still read
                ' txtCodigo, so the form must not be cleared before them.
                lSql = "DELETE FROM DomRecoProv WHERE numIdProve=" & CStr(txtCodigo.EditValue)
                objFunciones.ExecuteSql(lSql)

                lSql = "DELETE FROM ConProve WHERE numCdProve=" & CStr(txtCodigo.EditValue)
                objFunciones.ExecuteSql(lSql)

                ' The form is cleared only after every delete has used txtCodigo. The page reset
                ' and hidden buttons then leave no supplier-specific action available.
                objFunciones.BorrarPantalla(Me)
                NavigationUtilidades.SelectedPageIndex = 0

                CtlBarraMto.ControlModo("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                EnciendeBotones(False)
                EnciendeBotonesBarra(False)
            Else
                CtlBarraMto.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                Me.txtNombre.Focus()
            End If
        End If
    End Sub
#End Region

End Class
