' Runs the maintenance screen for sales representatives, handling add, edit, delete, duplicate,
' cancel and save from both the toolbar control CtlBarraMto and function keys. The mode string
' kept by CtlBarraMto.ModoBarra ("ALTAS", "EDITAR", "CONSULTAS") decides what Validar and Cancelar
' do. Editar stores the loaded record in the shared obRegistros/iPos pair, and Validar later
' compares the form against it to log changes. A record lock is taken through objBloqueos when
' editing and released on save or cancel. The caption and colour of nbModoBarra are updated
' alongside each mode change so the user can see the current mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.LookAndFeel
Imports System.Drawing.Image
Imports DevExpress.XtraTabbedMdi

Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Keyboard shortcuts only act while the utilities navigation is on its first page and the main
    ''' navigation is away from page 0, which holds the search list.
    ''' </summary>
    Private Sub frmRepresentantes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If NavigationUtilidades.SelectedPageIndex <> 0 Then Exit Sub

        If NavigationMAIN.SelectedPageIndex = 0 Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Enter And CtlBarraMto.ModoBarra = "CONSULTAS"
                ' The first branch builds a WHERE clause from the form through
                ' objProcesoKeyDownForm and reloads the search grid with it. With exactly one
                ' matching row, its code goes into the shared sItemBuscarKeyDown, the detail page
                ' (index 1) is shown and the record is loaded. With several rows, the list page is
                ' shown. With zero rows, nothing more happens.
                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "Representantes", nbModoBarra.Caption)
                CargarFicheroRepresentantes(objProcesoKeyDownForm.sWhereDevuelto)
                Dim iNumRows As Integer
                iNumRows = CtlBusquedas1.grdBuscarView.RowCount
                Select Case iNumRows
                    Case 1
                        Funciones.clsFunciones.sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdRepresentante")
                        NavigationMAIN.SelectedPageIndex = 1
                        CargarDocumento()
                    Case Is > 1
                        NavigationMAIN.SelectedPageIndex = 0
                End Select
            Case Keys.F2
                Altas()
            Case Keys.F3
                Editar()
            Case Keys.F4
                Eliminar()
            Case Keys.F5
                Cancelar()
            Case Keys.F6
                Validar()
            Case Keys.F9
                Imprimir()
            Case Keys.F10
                Informes()
        End Select
    End Sub

    ''' <summary>
    ''' The close is cancelled whenever ControlForm reports True for the validation provider, which
    ''' is the same check that makes Validar stop.
    ''' </summary>
    Private Sub frmRepresentantes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub
    ''' <summary>
    ''' Prepares a blank record for entry. Record navigation and duplication are hidden while
    ''' adding, and the entry date defaults to the current moment. Validate is called right away so
    ''' required fields are flagged before the user types anything. The linked data and the sales
    ''' chart are then refreshed for the empty record.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        NavigationUtilidades.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        EnciendeBotones(True)
        EnciendeBotonesBarra(False)
        dtFechaAlta.EditValue = Now
        txtNombre.Focus()
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        CargarDatosVinculados()
        LlenarGrafico()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub
    Private Sub Editar()
        ' The record is reloaded from the database, not taken from the grid. The dataset and the
        ' row index iPos are kept because Validar passes them to ControlCambios as the
        ' before-image for change logging.
        obRegistros = objFunciones.ConsultarRegistroNew("Representantes", "numCdRepresentante", txtCodigo.EditValue, 1)
        If obRegistros.dsDatos Is Nothing Then Exit Sub
        iPos = obRegistros.dsDatos.Tables("Representantes").Rows.IndexOf(obRegistros.drFila)
        objFunciones.CargarDatosNew(Me, "Representantes", obRegistros.dsDatos, iPos)
        Dim bBloqueo As Boolean
        ' The lock check happens after the data is loaded. A record locked by another user is
        ' therefore still shown, but the mode stays unchanged and the fields remain read-only.
        bBloqueo = objBloqueos.BloqueoDeRegistro("Representantes", txtCodigo.EditValue)
        If bBloqueo Then
            objMsgBoxVoz.Show("Comercial Bloqueado por otro Usuario", False, False, False, "", "")
            Exit Sub
        End If
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        EnciendeBotones(True)
        EnciendeBotonesBarra(True)
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationUtilidades.SelectedPageIndex = 0
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        ' The key field is disabled so the code used for saving, logging and unlocking cannot
        ' change during the edit.
        txtCodigo.Enabled = False

    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub
    ''' <summary>
    ''' A representative with movements cannot be deleted. Instead, the user is offered the text
    ''' report InfoRepre.txt from the configured PDF folder.
    ''' </summary>
    Private Sub Eliminar()
        Dim bMovimientos As Boolean
        Dim iRes As MsgBoxResult
        bMovimientos = objFunciones.ControlDeMovimientosRepre(txtCodigo.EditValue, txtNombre.Text)
        If bMovimientos = True Then
            iRes = objMsgBoxVoz.Show("No se puede Eliminar un Comercial con Movimientos" & vbCrLf & "¿Desea Ver el Informe de Movimientos?", False, True, False, "", "")
            If iRes = vbYes Then
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoRepre.txt")
            End If
        Else
            CtlBarraMto.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            iRes = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            If iRes = vbYes Then
                Dim sSQL As String
                sSQL = "ELIMINADO" & vbCrLf & txtCodigo.EditValue & " " & txtNombre.Text
                ' The deletion is written to the incidence log before the row is removed, while
                ' the code and name are still on screen.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REPRESENTANTES", txtCodigo.EditValue, sSQL)

                objFunciones.Eliminar_Registro("Representantes", "numCdRepresentante", txtCodigo.EditValue, "'", "", "")
                objFunciones.BorrarPantalla(Me)
                NavigationUtilidades.SelectedPageIndex = 0
                CtlBarraMto.ControlModo("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            Else
                CtlBarraMto.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                txtNombre.Focus()
            End If
        End If
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub
    ''' <summary>
    ''' Releases the lock first, whatever the mode, so an abandoned edit does not leave the record
    ''' blocked. For ALTAS and CONSULTAS the screen is cleared. For EDITAR the loaded values stay on
    ''' screen.
    ''' </summary>
    Private Sub Cancelar()

        objBloqueos.EliminaBloqueo("Representantes", txtCodigo.EditValue, objFunciones.UsuarioNum)

        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select
        ComprobarControlesObligados(True)
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True
        EnciendeBotones(False)
        NavigationUtilidades.SelectedPageIndex = 0
        txtCodigo.Enabled = True
        ' The tab colours are reset only for the "Calmness" and "Sharpness" palettes. Under any
        ' other skin they keep their current appearance.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbMuestras.Appearance.BackColor = Color.WhiteSmoke
            nbMuestras.Appearance.ForeColor = Color.Black
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbMuestras.Appearance.BackColor = Color.Transparent
            nbMuestras.Appearance.ForeColor = Color.White
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
        End If
        ' The search list is rebuilt and focused, so cancelling always ends on the search.
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    ''' <summary>
    ''' Duplication keeps every field of the current record but switches to ALTAS mode with code 0.
    ''' Validar then assigns a new code from ContadorPorMaximo, unless the user types a code of
    ''' their own.
    ''' </summary>
    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Comercial para Duplicar", False, False, False, "", "")
            txtCodigo.Focus()
        Else
            NavigationUtilidades.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("ALTAS")
            nbModoBarra.Caption = "DUPLICAR CLIENTE"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            CtlBarraMto.aceDuplicar.Visible = False
            txtCodigo.EditValue = 0
            txtCodigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Persists the form according to the current mode. If ControlForm reports True, the save is
    ''' aborted before anything is written.
    ''' </summary>
    Private Sub Validar()
        If objFunciones.ControlForm(DxValidationProvider1) = True Then Exit Sub
        Dim obExistente As Funciones.struDatos
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' Changes are compared against the snapshot taken in Editar and logged before
                ' Modificar_Registro overwrites the row.
                objControlcambios.ControlCambios(Me, "Editar", "Representantes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "REPRESENTANTES", txtCodigo, True)
                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Modificar_Registro(Me, "Representantes", "numCdRepresentante", txtCodigo.EditValue, "'")
            Case "ALTAS"
                If txtCodigo.EditValue = 0 Then
                    ' A code of 0 means no code was typed, so the next number is taken from the
                    ' maximum existing code. For example, if the highest code is 57, the new
                    ' record is expected to get 58.
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Representantes", "numCdRepresentante")
                End If
                ' The key column is read from txtCodigo.Tag. A code that already exists stops the
                ' add, whether it was typed by hand or kept during duplication, and the form stays
                ' in ALTAS.
                obExistente = objFunciones.ConsultarRegistroNew("Representantes", txtCodigo.Tag, txtCodigo.EditValue, 0)
                If obExistente.dsDatos IsNot Nothing Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                End If
                Dim sSQLins As String
                sSQLins = "ALTA" & vbCrLf & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & dtFechaAlta.EditValue
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REPRESENTANTES", txtCodigo.EditValue, sSQLins)
                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Crear_Registro(Me, "Representantes")
        End Select
        ' The photo is saved in a separate step after the row exists, for both edit and add. The
        ' lock is then released.
        objFunciones.GuardarImagen("Representantes", "numCdRepresentante", "imgFoto", 0, picFoto.Image, txtCodigo.EditValue, "")
        objBloqueos.EliminaBloqueo("Representantes", txtCodigo.EditValue, objFunciones.UsuarioNum)
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True
        EnciendeBotones(False)
        EnciendeBotonesBarra(True)
        CtlBarraMto.aceDuplicar.Visible = True
        txtCodigo.Enabled = True
        ComprobarControlesObligados(True)
        ' The saved record is re-read into obRegistros so the shared snapshot matches what is now
        ' stored.
        obRegistros = objFunciones.ConsultarRegistroNew("Representantes", txtCodigo.Tag, txtCodigo.EditValue, 0)
        CargarDatosVinculados()
    End Sub
    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub
    Private Sub Imprimir()
        ' The representative code is concatenated straight into the WHERE clause, so it must be
        ' numeric.
        objInformes.MuestraFormatos("Representantes", "Representantes", " WHERE numcdRepresentante=" & txtCodigo.EditValue,
                                    False, "")
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("Representantes")
    End Sub

    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        ' Moves to the previous code (descending order, "<" comparison). The record is reloaded
        ' only when MoverRegistrosBotones returns True.
        If objFunciones.MoverRegistrosBotones("Representantes", "numCdRepresentante", "DESC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'") = True Then CargarDocumento()
    End Sub
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        ' Moves to the next code (ascending order, ">" comparison) and reloads the record only on
        ' success.
        If objFunciones.MoverRegistrosBotones("Representantes", "numCdRepresentante", "ASC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'") = True Then CargarDocumento()
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' A code of 0 means no record is loaded, so there is nothing to attach files to.
        If txtCodigo.EditValue = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("Representante", txtCodigo.EditValue, False)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim formMuestra As New frmSeguimiento
        formMuestra.Text = "Comercial: " & txtCodigo.EditValue & " - " & txtNombre.Text
        formMuestra.MostrarSeguimiento(txtCodigo.EditValue, "Representante")
        ' The follow-up dialog is modal. Notifications are refreshed after it closes so any
        ' follow-ups added there show up on the bar.
        formMuestra.ShowDialog()
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' Fills town, province and country from the postal code table whenever the field loses focus
    ''' outside query mode. Each target column name comes from the Tag of the matching textbox.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

        ' Validation errors are cleared only for the fields the lookup actually filled. An unknown
        ' postal code leaves them flagged.
        If txtPoblacion.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtPoblacion)
        End If
        If txtProvincia.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtProvincia)
        End If
        If txtPais.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtPais)
        End If

    End Sub

    ''' <summary>
    ''' Bank assignment needs a saved record (code not 0) and EDITAR mode. The bank list is filtered
    ''' by numCPRTA equal to the representative code, and the bank lookup is reloaded afterwards to
    ''' show any changes.
    ''' </summary>
    Private Sub cmdBanco_Click(sender As Object, e As EventArgs) Handles cmdBanco.Click
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMto.ModoBarra <> "EDITAR" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", False, False, False, "", "")
        Else
            CargarBancos("BancosRepresentantes", "numId", slueIdBanco.EditValue, "BANCOSRepresentanteS", "Bancos del Representante", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & txtCodigo.EditValue, Me)
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Representante", "BancosRepresentantes")
        End If
    End Sub

    Private Sub dtFechaAlta_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFechaAlta.KeyDown
        ' Enter on the entry date moves straight to the address field.
        If e.KeyCode = Keys.Enter Then txtDomicilio.Focus()
    End Sub
    Private Sub LlenarGrafico()
        ' An empty code is replaced with 0 so the sales chart always receives a numeric code, for
        ' example on a blank add.
        If txtCodigo.Text = "" Then txtCodigo.EditValue = 0
        CtlRentabilidad1.VentasRepresentante(txtCodigo.EditValue, txtNombre.Text)
    End Sub

End Class
