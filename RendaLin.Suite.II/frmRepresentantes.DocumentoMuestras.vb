' Handles the representative record and the samples handed to them. CargarDocumento takes the code
' from the shared sItemBuscarKeyDown, loads the record in CONSULTAS mode and then calls
' CargarDatosVinculados. CargarDatosVinculados refreshes only the utility page on screen and
' updates the attachment and conversation counters on the toolbar. The samples page lists
' Repre_Muestras rows for the representative and adds new ones from the entry controls. Deleting a
' grid row with the Delete key removes it, and each change reloads the grid. Further code creates
' the representative's accounting subaccount, sets up required-field validation and filters the
' linked sales documents by representative.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Funciones

Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Iniciar Rep."
    ''' <summary>
    ''' When bCancelar is False, one IsNotBlank warning rule is attached to the eight required
    ''' editors. Manual mode means the rules are checked only when validation is asked for. When it
    ''' is True, auto mode is restored and the errors shown on those editors are cleared.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim c As New ConditionValidationRule

        If bCancelar = False Then
            With c
                .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(txtNombre, c)
            DxValidationProvider1.SetValidationRule(txtCif, c)
            DxValidationProvider1.SetValidationRule(dtFechaAlta, c)
            DxValidationProvider1.SetValidationRule(txtDomicilio, c)
            DxValidationProvider1.SetValidationRule(txtCodPos, c)
            DxValidationProvider1.SetValidationRule(txtPoblacion, c)
            DxValidationProvider1.SetValidationRule(txtProvincia, c)
            DxValidationProvider1.SetValidationRule(txtTarifa, c)
        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto

            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtCif)
            DxValidationProvider1.RemoveControlError(dtFechaAlta)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(txtProvincia)
            DxValidationProvider1.RemoveControlError(txtTarifa)

        End If
    End Sub
#End Region
#Region "Menu"
    Private Sub Incidencias()
        ' A code of zero means no representative is loaded, so nothing is shown.
        If txtCodigo.EditValue = 0 Then Return

        objAuxiliares.MostrarIncidenciasDoc(txtCodigo.EditValue, "Representante", "Incidencias del Representante " & txtNombre.Text, "", False)

    End Sub
#End Region
#Region "Carga Registro"
    Private Sub CargarDatosVinculados()
        ' Only the page on screen is reloaded: 0 is the chart, 4 the samples and 3 treasury. The
        ' bank lookup and the toolbar counters are refreshed every time.
        If NavigationUtilidades.SelectedPageIndex = 0 Then LlenarGrafico()
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Representante", "BancosRepresentantes")

        If NavigationUtilidades.SelectedPageIndex = 4 Then Muestras()
        If NavigationUtilidades.SelectedPageIndex = 3 Then TesoreriaRepresentante()
        NotificacionesBarra()
        ' Cleared so the next search starts from an empty key.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    Private Sub NotificacionesBarra()
        ' Counts the files attached to this representative. Any count turns the button red and
        ' shows the number. With no files, colours fall back to the palette: Calmness uses
        ' transparent on black, Sharpness transparent on white, and any other palette Color.Empty.
        lSql = "SELECT strNumDoc FROM Docu_Fotos " & _
         " WHERE strTipoDoc='Representante' AND strNumDoc='" & CStr(txtCodigo.EditValue) & "' "
        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)

        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & dt.Rows.Count & ")"
        Else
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
        ' The conversations button follows the same rule, counting Documentos_Seg rows.
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDoc='Representante' "
        dt = objFunciones.LlenarDataTable(lSql)

        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & dt.Rows.Count & ")"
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
    End Sub
    Public Sub AltaSubCuenta(Codigo As String, Titulo As String)
        ' The field is emptied first, so PadRight below pads an empty string and yields zeros
        ' only.
        txtCtaContable.Text = ""

        ' The account is 623, then zeros, then Codigo, DigitosConta digits long. For example, with
        ' 10 digits and code 15, 10-3-2 gives 5 zeros, which makes 6230000015. Codigo must fit in
        ' DigitosConta-3 digits, since a negative width makes PadRight throw.
        txtCtaContable.Text = "623" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 3 - Len(Codigo), "0"c) & Codigo

        ' Any existing subaccount with this code is deleted before the insert, so a repeat call
        ' replaces it rather than adding a second one.
        Dim sSql As String = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) " & _
            "VALUES ('" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Microsoft.VisualBasic.Left(txtCtaContable.Text, 2) & "')"

        objFunciones.ExecuteSql(sSql)
    End Sub
    Private Sub CargarDocumento()
        ' The loading branch runs only when a search left a key in the shared field.
        If clsFunciones.sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = clsFunciones.sItemBuscarKeyDown
            ' In any other mode the code is put in txtCodigo but no record is read.
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("Representantes", txtCodigo.Tag, txtCodigo.EditValue, 0)


                ' A Nothing dataset means no representative has that code.
                If obRegistros.dsDatos IsNot Nothing Then
                    ' CargarDatosNew needs the row's position in the returned table, not the row
                    ' itself.
                    iPos = obRegistros.dsDatos.Tables("Representantes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Representantes", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")

                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                Else
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If

                ' Runs for a found record and also after the screen is cleared for a missing one.
                CargarDatosVinculados()
            End If
        Else
            If clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            End If

            ' With no key, the toolbar is set to CANCELAR, the screen is cleared and only the
            ' chart is redrawn.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

            objFunciones.BorrarPantalla(Me)
            LlenarGrafico()
        End If
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' In CONSULTAS mode, returns to the main page and reloads the representative list with
            ' an empty filter.
            NavigationMAIN.SelectedPageIndex = 0
            CargarFicheroRepresentantes("")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub
#End Region
#Region "Muestras"
    Private Sub Muestras()
        Dim dsMuestras As New DataSet
        Dim sDatos As New DiseñoGrid
        Dim sCargarDatos As String

        ' Only samples for the representative code in txtCodigo are read.
        sCargarDatos = " SELECT numId, numCdAlmacen, strReferencia, strRefProve, strDescripcion," & _
        "numCdRepresentante, numCantidad, fecFechaEnt, memNotasEnt, strNumSeries, nIdPack " & _
        "FROM Repre_Muestras " & _
        "WHERE numCdRepresentante=" & txtCodigo.EditValue


        ' ReDim (7, 3) gives rows 0 to 7 and columns 0 to 3. That is eight grid columns, each with
        ' caption, field, width and type.
        ReDim sDatos.sDatosGridView(7, 3)

        sDatos.sDatosGridView(0, 0) = "Almacen"
        sDatos.sDatosGridView(0, 1) = "numCdAlmacen"
        sDatos.sDatosGridView(0, 2) = "150"
        sDatos.sDatosGridView(0, 3) = "Entero"

        sDatos.sDatosGridView(1, 0) = "Referencia"
        sDatos.sDatosGridView(1, 1) = "strReferencia"
        sDatos.sDatosGridView(1, 2) = "120"
        sDatos.sDatosGridView(1, 3) = "Texto"

        sDatos.sDatosGridView(2, 0) = "Referencia Proveedor"
        sDatos.sDatosGridView(2, 1) = "strRefProve"
        sDatos.sDatosGridView(2, 2) = "120"
        sDatos.sDatosGridView(2, 3) = "Texto"

        sDatos.sDatosGridView(3, 0) = "Descripción"
        sDatos.sDatosGridView(3, 1) = "strDescripcion"
        sDatos.sDatosGridView(3, 2) = "300"
        sDatos.sDatosGridView(3, 3) = "Texto"

        sDatos.sDatosGridView(4, 0) = "Cantidad"
        sDatos.sDatosGridView(4, 1) = "numCantidad"
        sDatos.sDatosGridView(4, 2) = "95"
        sDatos.sDatosGridView(4, 3) = "Entero"

        sDatos.sDatosGridView(5, 0) = "Fecha Entrega"
        sDatos.sDatosGridView(5, 1) = "fecFechaEnt"
        sDatos.sDatosGridView(5, 2) = "95"
        sDatos.sDatosGridView(5, 3) = "Fecha"

        sDatos.sDatosGridView(6, 0) = "Nº Serie"
        sDatos.sDatosGridView(6, 1) = "strNumSeries"
        sDatos.sDatosGridView(6, 2) = "150"
        sDatos.sDatosGridView(6, 3) = "Memo"

        sDatos.sDatosGridView(7, 0) = "Notas"
        sDatos.sDatosGridView(7, 1) = "memNotasEnt"
        sDatos.sDatosGridView(7, 2) = "300"
        sDatos.sDatosGridView(7, 3) = "Memo"


        grdMuestras.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMuestras, grdMuestrasView, "Listado de Muestras Entregadas al Representante",
                                              sDatos.sDatosGridView, "Listado de Muestras Entregadas al Representante " & txtNombre.Text, "Repre_Muestras", sCargarDatos,
                                              False, False, False, False, False, Nothing)

        sCargarDatos = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Puts a warehouse lookup on the numCdAlmacen column. The stored value is the code, and
        ' the warehouse name is shown.
        objDesignerGridBand.LlenarSlueEnGrid(sCargarDatos, grdMuestrasView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen",
                                             False, False, False, "", "", 0, False, Nothing)

    End Sub
    Private Sub nbMuestras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbMuestras.ElementClick
        ' The other three buttons are reset to the palette's normal colours first, so only one
        ' button looks active.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
        End If


        ' The button's own LimeGreen colour is the toggle state. If it is not green, the samples
        ' are loaded, page 4 is shown and the button turns green. A second click goes back to page
        ' 0 and resets the button's colours.
        If nbMuestras.Appearance.BackColor <> Color.LimeGreen Then
            Muestras()

            NavigationUtilidades.SelectedPageIndex = 4
            nbMuestras.Appearance.BackColor = Color.LimeGreen
            nbMuestras.Appearance.ForeColor = Color.Transparent
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbMuestras.Appearance.BackColor = Color.WhiteSmoke
                nbMuestras.Appearance.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbMuestras.Appearance.BackColor = Color.Transparent
                nbMuestras.Appearance.ForeColor = Color.White
            End If

        End If
    End Sub
    Private Sub cmdCancelarMuestra_Click(sender As Object, e As EventArgs) Handles cmdCancelarMuestra.Click
        CancelarMuestra()
    End Sub
    Private Sub CancelarMuestra()
        ' Clears the entry controls and hides Accept and Cancel until slueRef_QueryCloseUp shows
        ' them again. It then reopens the reference popup for the next entry.
        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtRefFabricante.Text = ""
        txtCantidad.EditValue = 0
        slueAlmacen.Text = ""
        memNotasMuestra.Text = ""
        cmdCancelarMuestra.Visible = False
        cmdAceptarMuestra.Visible = False
        slueRef.ShowPopup()
    End Sub
    Private Sub cmdAceptarMuestra_Click(sender As Object, e As EventArgs) Handles cmdAceptarMuestra.Click
        ' Checks run in this order: representative, reference, warehouse, nonzero quantity, then a
        ' serial number, which is required only when bolPedirNumSeries is on. The first failure
        ' shows a message, moves focus to that field and stops.
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Comercial para ver las Muestras Entregadas", False, False, False, "", "")
            txtCodigo.Focus()
            Return
        End If

        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.Focus()
            Return
        End If

        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacen", False, False, False, "", "")
            slueAlmacen.Focus()
            Return
        End If

        If txtCantidad.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Referencias de Muestras Entregadas", False, False, False, "", "")
            txtCantidad.Focus()
            Return
        End If

        If txtNumSerie.Text = "" And objConfiguracion.struConfiGeneral.bolPedirNumSeries = True Then
            objMsgBoxVoz.Show("Introduzca un Número de Serie", False, False, False, "", "")
            txtNumSerie.Focus()
            Return
        End If

        ' A missing delivery date becomes the current date and time.
        If Not IsDate(dtFechaMuestra.EditValue) Then
            dtFechaMuestra.EditValue = Now()
        End If


        Dim sSql As String
        Dim sCampos, sValores As String

        sCampos = "numID"
        ' The new numID is taken from ContadorPorMaximo over Repre_Muestras.numId. The statement
        ' is then built field by field, with columns and values appended in the same order.
        sValores = CLng(objFunciones.ContadorPorMaximo("Repre_Muestras", "numId"))

        sCampos = sCampos & ",numCdRepresentante"
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)

        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueAlmacen.EditValue)

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & TextoSql(slueRef.Text) & "'"

        sCampos = sCampos & ",strRefProve"
        sValores = sValores & ",'" & TextoSql(txtRefFabricante.Text) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & TextoSql(txtDescripcion.Text) & "'"

        sCampos = sCampos & ",numCantidad"
        ' Quantity goes in unquoted, formatted through PuntosXComas.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        sCampos = sCampos & ",memNotasEnt"
        sValores = sValores & ",'" & TextoSql(memNotasMuestra.Text) & "'"

        sCampos = sCampos & ",fecFechaEnt"
        ' The date is written as a quoted dd/MM/yyyy text literal.
        sValores = sValores & ",'" & Format(dtFechaMuestra.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strNumSeries"
        sValores = sValores & ",'" & TextoSql(txtNumSerie.Text) & "'"

        sSql = "INSERT INTO Repre_Muestras (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' The grid is reloaded before the entry is reset, so the new row shows at once.
        Muestras()
        CancelarMuestra()
    End Sub
    Private Function TextoSql(valor As Object) As String
        ' Null becomes empty text through QuitarNulo, and each single quote is doubled. For
        ' example, 5' tubo becomes 5'' tubo.
        Return CStr(objFunciones.QuitarNulo(valor)).Replace("'", "''")
    End Function
    Private Sub grdMuestrasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMuestrasView.KeyDown
        ' The Delete key asks for confirmation first. It then deletes the focused row by numId and
        ' reloads the grid.
        If e.KeyCode = Keys.Delete Then
            Dim R As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar la Muestra Entregada al Representtante?", False, True, False, "", "")
            If R = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Repre_Muestras WHERE numId=" & grdMuestrasView.GetFocusedRowCellValue("numId"))
                Muestras()
            End If
        End If
    End Sub
    Private Sub slueRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp
        ' When the reference popup closes, the focused row fills in the description, supplier
        ' reference and warehouse. The Accept and Cancel buttons are shown, and focus moves to
        ' quantity.
        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        txtRefFabricante.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strRefProve"))
        slueAlmacen.EditValue = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCdAlmacen"))

        cmdAceptarMuestra.Visible = True
        cmdCancelarMuestra.Visible = True
        txtCantidad.Focus()
    End Sub
    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)

    End Sub
    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


#End Region
#Region "Pulsar teclas"

    Private Sub frmRepresentantes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' When the configuration asks for uppercase, pressing Enter runs ConverMinusMayus over the
        ' form.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If objConfiguracion.struConfiGeneral.Mayusculas = True Then objFunciones.ConverMinusMayus(Me)
        End If
    End Sub

#End Region
#Region "Documentos"
    Private Sub ControlCargaDocumentos()

        ' Each test sets sFiltro for the LimeGreen (active) document tab. The tabs are tested in
        ' order, so a later green tab overrides an earlier one. If none is green, sFiltro keeps
        ' its previous value.
        If CtlDocumentosII1.nbPreV.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & txtCodigo.EditValue
        If CtlDocumentosII1.nbPedV.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & txtCodigo.EditValue
        If CtlDocumentosII1.nbAlbV.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & txtCodigo.EditValue
        If CtlDocumentosII1.nbFacV.Appearance.BackColor = Color.LimeGreen Then CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & txtCodigo.EditValue

        CtlDocumentosII1.CargarDocumentos()


    End Sub

#End Region

End Class
