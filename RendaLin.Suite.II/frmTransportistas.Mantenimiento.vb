' Maintains carrier records: a search page (index 0) lists carriers, and a maintenance page (index
' 1) shows one record for creating, editing, deleting, duplicating and browsing. The mode string
' in CtlBarraMto.ModoBarra ("CONSULTAS", "ALTAS", "EDITAR", "ELIMINAR") decides what each action
' does, and every action finishes by setting a new mode through ControlModo. Editar fills the
' shared obRegistros and iPos, and Validar later relies on them to record the changes it saves.
' Editar takes a record lock that only Cancelar and Validar release. Keyboard shortcuts and
' toolbar events both route into the same private action methods.
Imports Funciones

Partial Public Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

    Dim lSql As String = ""
    Dim sTabla As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs each time the form gets focus. A code left in clsFunciones.sItemBuscarKeyDown, for
    ''' example by a search elsewhere, is copied into txtCodigo and opened. The record only loads
    ''' while the bar is in "CONSULTAS", so an add or edit in progress is not overwritten.
    ''' </summary>
    Private Sub frmTransportistas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CtlBusquedas1.scBuscar.Focus()

        If bNoActivatedForm Then Exit Sub

        If clsFunciones.sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = clsFunciones.sItemBuscarKeyDown
        End If

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' A non-zero code is written back to the shared value so later activations reopen the
            ' same carrier.
            If CInt(txtCodigo.EditValue) <> 0 Then
                clsFunciones.sItemBuscarKeyDown = CStr(txtCodigo.EditValue)

                'Muestra una pestaña, concretamente la de Mantenimiento
                NavigationMAIN.SelectedPageIndex = 1
                CargarDocumento()
            Else
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                Else
                    ' With nothing to load, focus goes to the search box on the search page, or to
                    ' the code field on the maintenance page.
                    If NavigationMAIN.SelectedPageIndex = 0 Then
                        CtlBusquedas1.scBuscar.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub frmTransportistas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        ' An empty filter argument fills the search grid with no WHERE restriction; KeyDown passes
        ' a WHERE clause in this same argument.
        CargarFicheroTransportistas("")

        CtlBusquedas1.lblInfoDoc.Text = "     FICHA TRANSPORTISTAS"

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Name, CtlBusquedas1.scBuscar, True)
        objBuscarGrid.CargaConfiguracionPosicionColGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView)

        CtlBarraMto.ModoBarra = "CONSULTAS"

        ' Fills the bank lookup from the BancosTransportistas table with a fixed key;
        ' cmdBanco_Click reloads it with the carrier's own code.
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, 1234567890, "Transportista", "BancosTransportistas")

        ' These three actions are disposed here, so the rest of this form must not rely on them as
        ' live controls.
        CtlBarraMto.aceDuplicar.Dispose()
        CtlBarraMto.aceRentabilidad.Dispose()
        CtlBarraMto.aceUtilidades.Dispose()

        txtCodigo.Focus()

    End Sub

    Private Sub frmTransportistas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Shortcuts only act on the maintenance page; on the search page the keys are left to the
        ' grid.
        If NavigationMAIN.SelectedPageIndex = 0 Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Enter And CtlBarraMto.ModoBarra = "CONSULTAS"
                ' Builds a filter from the fields on the form. The returned WHERE text reloads the
                ' search grid: one hit opens that carrier directly, and several hits show the
                ' search page so the user can choose.
                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "Transportistas", nbModoBarra.Caption)

                CargarFicheroTransportistas(objProcesoKeyDownForm.sWhereDevuelto)

                If CtlBusquedas1.grdBuscarView.RowCount = 1 Then
                    clsFunciones.sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdTransportista")

                    'Muestra una pestaña, concretamente la de Mantenimiento
                    NavigationMAIN.SelectedPageIndex = 1

                    CargarDocumento()
                ElseIf CtlBusquedas1.grdBuscarView.RowCount > 1 Then
                    NavigationMAIN.SelectedPageIndex = 0
                End If
            Case Keys.F2 : Altas()
            Case Keys.F3 : Editar()
            Case Keys.F4 : Eliminar()
            Case Keys.F5 : Cancelar()
            Case Keys.F6 : Validar()

            Case Keys.F10 : Informes()
        End Select

    End Sub

    Private Sub frmTransportistas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' ControlForm returns True when validation fails, and that value cancels the close.
        ' Validar reads the same result to abort saving.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub Altas()

        ' The page is switched to 0 and back to 1 after clearing, so the maintenance page is shown
        ' fresh in add mode.
        objFunciones.BorrarPantalla(Me)

        NavigationMAIN.SelectedPageIndex = 0

        tnpCBarraForm.Enabled = False
        CtlBarraMto.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        'Muestra una pestaña, concretamente la de Mantenimiento
        NavigationMAIN.SelectedPageIndex = 1

        ' The record-navigation arrows are hidden while adding because moving to another record
        ' would drop the unsaved entry.
        EnciendeBotonesBarra(False)

        dtFechaAlta.EditValue = Now

        txtNombre.Focus()

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False

        ' Runs validation at once so the required fields are flagged before the user types.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub Editar()

        ' Rereads the record by code; the dataset and row index are kept in obRegistros and iPos
        ' so Validar can compare old and new values.
        obRegistros = objFunciones.ConsultarRegistroNew("Transportistas", "numCdTransportista", txtCodigo.EditValue, 1)

        If obRegistros.dsDatos Is Nothing Then Exit Sub

        iPos = obRegistros.dsDatos.Tables("Transportistas").Rows.IndexOf(obRegistros.drFila)

        objFunciones.CargarDatosNew(Me, "Transportistas", obRegistros.dsDatos, iPos)

        Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro("Transportistas", txtCodigo.EditValue)
        ' If another user holds the lock, the data stays loaded but the mode stays unchanged, so
        ' the record cannot be saved.
        If bBloqueo Then
            objMsgBoxVoz.Show("Transportista Bloqueado por otro Usuario", False, False, False, "", "") : Exit Sub
        End If

        CtlBarraMto.ControlModo("EDITAR")

        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        ComprobarControlesObligados(False)

        EnciendeBotonesBarra(True)

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceUtilidades.Visible = False

        DxValidationProvider1.Validate()

        ' The key is locked during editing because Modificar_Registro finds the row by this code.
        txtCodigo.Enabled = False

    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub Eliminar()

        Dim bEstado As Boolean

        ' A carrier with movements cannot be deleted. The check writes a report file that the user
        ' can open from the user's PDF folder.
        bEstado = objFunciones.ControlDeMovimientosTranspor(txtCodigo.EditValue, txtNombre.Text)
        If bEstado Then
            If objMsgBoxVoz.Show("No se puede Eliminar un Transportista con Movimientos" & vbNewLine & "¿Desea Ver el Informe de Movimientos?", False, True, False, "", "") = MsgBoxResult.Yes Then
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoTranspor.txt")
            End If
            Exit Sub
        End If

        Dim sDetalle As String

        CtlBarraMto.ControlModo("ELIMINAR")

        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        ' The deletion is logged before the row is removed, while the code and name are still on
        ' screen.
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            sDetalle = "ELIMINADO" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRANSPORTISTAS", txtCodigo.EditValue, sDetalle)

            objFunciones.Eliminar_Registro("Transportistas", "numCdTransportista", txtCodigo.EditValue, "'", "", "")
            objFunciones.BorrarPantalla(Me)

            NavigationMAIN.SelectedPageIndex = 0

            CtlBarraMto.ControlModo("CANCELAR")
        Else
            ' If the user declines, the record stays loaded and the bar returns to query mode.
            CtlBarraMto.ControlModo("CONSULTAS")
            txtNombre.Focus()
        End If

    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub Cancelar()

        ' The lock is released first in every mode; in add mode the code may be 0 or not yet
        ' saved.
        objBloqueos.EliminaBloqueo("Transportistas", txtCodigo.EditValue, objFunciones.UsuarioNum)

        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
                tnpCBarraForm.Enabled = False
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
                tnpCBarraForm.Enabled = True
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
                tnpCBarraForm.Enabled = False
        End Select

        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True

        ComprobarControlesObligados(True)

        ' Reloads linked data for whatever record remains on screen after the mode change.
        CargarDatosVinculados()

        txtCodigo.Enabled = True
        txtNombre.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    ''' <summary>
    ''' Duplication keeps the current field values as a template. Only the code is reset to 0, so
    ''' Validar assigns a new one or takes the code the user typed.
    ''' </summary>
    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Transportista para Duplicar", False, False, False, "", "") : txtCodigo.Focus() : Exit Sub
        End If

        NavigationMAIN.SelectedPageIndex = 0

        tnpCBarraForm.Enabled = False
        CtlBarraMto.ControlModo("ALTAS")

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False

        txtCodigo.EditValue = 0 : txtCodigo.Focus()
    End Sub

    Private Sub Validar()

        ' Nothing is saved if any validated control still has an error.
        If objFunciones.ControlForm(DxValidationProvider1) Then Exit Sub

        Dim strDetalleEditar As String

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"

                ' Compares the form with the row captured by Editar (obRegistros.dsDatos at iPos).
                ' That is why Editar must run before an edit is validated.
                objControlcambios.ControlCambios(Me, "Editar", "Transportistas", obRegistros.dsDatos, iPos, objFunciones.Usuario, "TRANSPORTISTAS", txtCodigo, True)

                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Modificar_Registro(Me, "Transportistas", "numCdTransportista", txtCodigo.EditValue, "'")
            Case "ALTAS"
                ' A code left at 0 gets a number from ContadorPorMaximo on the numCdTransportista
                ' column; a typed code is kept as entered.
                If txtCodigo.EditValue = 0 Then txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Transportistas", "numCdTransportista")

                Dim obDatos As struDatos
                ' Looks up the new code using the field name held in txtCodigo.Tag. If a row
                ' already exists, saving stops and the form stays in add mode so the user can
                ' change the code.
                obDatos = objFunciones.ConsultarRegistroNew("Transportistas", txtCodigo.Tag, txtCodigo.EditValue, 0)
                If Not obDatos.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "") : txtCodigo.Focus() : Exit Sub
                End If

                ' The log entry records the code, name and start date, for example "ALTA", then
                ' "15 Carrier Name     Fecha: <date>".
                strDetalleEditar = "ALTA" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & dtFechaAlta.EditValue
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRANSPORTISTAS", txtCodigo.EditValue, strDetalleEditar)

                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Crear_Registro(Me, "Transportistas")
        End Select

        ' Releases the lock taken in Editar; a new record never had one.
        objBloqueos.EliminaBloqueo("Transportistas", txtCodigo.EditValue, objFunciones.UsuarioNum)

        CtlBarraMto.ControlModo("CONSULTAS")

        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True

        tnpCBarraForm.Enabled = True
        txtCodigo.Enabled = True

        ComprobarControlesObligados(True)

        ' Rereads the saved row so obRegistros matches the database before any later edit.
        obRegistros = objFunciones.ConsultarRegistroNew("Transportistas", txtCodigo.Tag, txtCodigo.EditValue, 0)

        CargarDatosVinculados()

    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Transportistas")
    End Sub

    ''' <summary>
    ''' "DESC" with "&lt;" steps to the closest lower code and "ASC" with "&gt;" steps to the
    ''' closest higher one. The record reloads only when a neighbour was found.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegAnterior.Click

        Dim bResultado As Boolean
        bResultado = objFunciones.MoverRegistrosBotones("Transportistas", "numCdTransportista", "DESC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bResultado Then CargarDocumento()

    End Sub

    Private Sub cmdRegSiguiente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegSiguiente.Click

        Dim bResultado As Boolean
        bResultado = objFunciones.MoverRegistrosBotones("Transportistas", "numCdTransportista", "ASC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bResultado Then CargarDocumento()

    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos

        ' Attachments are keyed by carrier code, so nothing opens without a selected carrier.
        If txtCodigo.EditValue = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("Transportista", txtCodigo.EditValue, False)

    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim Seguimientos As New frmSeguimiento

        Seguimientos.Text = "Transportista: " & txtCodigo.EditValue & " - " & txtNombre.Text
        Seguimientos.MostrarSeguimiento(txtCodigo.EditValue, "Transportista")
        ' The dialog is modal, so the notification refresh below runs only after it closes.
        Seguimientos.ShowDialog()

        NotificacionesBarra()

    End Sub

    Private Sub nbMapa_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbMapa.ElementClick

        ' The address parts are joined with commas, for example "Street
        ' 1,28001,Town,Province,Country"; empty fields still leave their commas.
        objSuite.Mapa(frmPrincipal, txtDomicilio.Text + "," + txtCodPos.Text + "," + txtPoblacion.Text + "," + txtProvincia.Text + "," + txtPais.Text, "", "", "", "")

        'Muestra una pestaña, concretamente la de Mantenimiento
        NavigationMAIN.SelectedPageIndex = 1

    End Sub

    ''' <summary>
    ''' Fills town, province and country from the CodPos table when the postcode field loses focus.
    ''' Query mode is skipped so browsing never changes displayed data.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        txtPais.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")

        ' Validation errors are cleared only for fields the lookup actually filled.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)

    End Sub

    Private Sub cmdBanco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBanco.Click

        If txtCodigo.EditValue = 0 Then Exit Sub
        ' Bank changes need edit mode, where a lock is held and the carrier code is fixed.
        If CtlBarraMto.ModoBarra <> "EDITAR" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If

        ' Opens bank maintenance limited to rows with numCPRTA equal to this carrier's code, then
        ' reloads the bank lookup with that same code.
        CargarBancos("BancosTransportistas", "numId", slueIdBanco.EditValue, "BANCOSTransportistaS", "Bancos del Transportista", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & txtCodigo.EditValue, Me)

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Transportista", "BancosTransportistas")

    End Sub

End Class
