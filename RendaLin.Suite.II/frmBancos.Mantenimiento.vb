' Maintains bank records in a DevExpress form: a grid lists the rows of the table named by
' sNomTabla, and either the toolbar (CtlBarraMto) or the function keys drive the modes CONSULTAS,
' ALTAS, EDITAR and ELIMINAR. Each mode change has to keep several things in step: the toolbar
' state, the nbModoBarra caption and colour (red while entering data, lime green while browsing),
' whether the grid and id box are enabled, and the not-blank validation rules. Validar is where
' new and edited records are saved. It checks the account parts, builds the IBAN and masked
' account, writes the row with an incident entry, reloads the grid and returns to CONSULTAS. When
' a caller form opens this one, the customer/supplier fields are filled from nCodigo and sNombre,
' and the bank id is handed back through the caller's slueIdBanco.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Filtering.Templates
Imports DevExpress.XtraPrinting

Partial Public Class frmBancos
    Inherits DevExpress.XtraEditors.XtraForm

    Private lSql As String = ""
    ''' <summary>
    ''' Table name used by the grid query and by delete, attachments and incidents. It must be set
    ''' before Load, because CargarTabla builds its SELECT from it.
    ''' </summary>
    Public sNomTabla As String = ""

    'Para el Asignar desde Cuentas Bancarias

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hands the current bank id to the calling form and closes this one. The close still runs
    ''' through FormClosing, which can cancel it.
    ''' </summary>
    Private Sub nbAsignar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAsignar.ElementClick
        Me.frmQueMeLlama.slueIdBanco.EditValue = Me.txtnId.EditValue
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each time the form becomes active, the cursor returns to the name field.
    ''' </summary>
    Private Sub frmBancos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.txtNombre.Focus()
    End Sub

    ''' <summary>
    ''' InicializaForm runs first, and the grid search, colouring and sub-account lookup are
    ''' prepared before CargarTabla fills the grid. txtnId gets nId before CargarDocumento, so the
    ''' form opens on that record.
    ''' </summary>
    Private Sub frmBancos_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")


        'PARA el Asignar desde Cuentas Bancarias
        Me.txtCodCliPro.EditValue = nCodigo
        objBuscarGrid.InicializaControlBuscar(Me.grdAuxiliar, Me.grdAuxiliarView, Me.Name, Me.ctlBuscar, False)

        'Ponemos el nbModoBarra en blanco
        Me.nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        'Para que la grid se coloree
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdAuxiliarView, False)

        Me.txtNomCliPro.Text = sNombre

        ' Fills the slueCtaContable lookup with accounting sub-accounts.
        objSlueGrid.CargarSubCuentas(slueCtaContableView, slueCtaContable)

        CargarTabla()
        CtlBarraMto.ModoBarra = "CONSULTAS"

        Me.txtnId.EditValue = Me.nId

        'Cargamos la Vble de Búsquedas para que se sitúe a la hora de cerrar.
        Funciones.clsFunciones.sItemBuscarKeyDown = CStr(Me.nId)

        ' Removes the aceBuscar and aceRentabilidad actions from the toolbar for this form.
        Me.CtlBarraMto.aceBuscar.Dispose()
        Me.CtlBarraMto.aceRentabilidad.Dispose()

        CargarDocumento()
    End Sub

    Private Sub frmBancos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' These shortcuts call the same routines as the toolbar buttons: F2 new, F3 edit, F4
        ' delete, F5 cancel, F6 save, F9 print, F10 reports.
        Select Case e.KeyCode
            Case Keys.Enter And (CtlBarraMto.ModoBarra = "CONSULTAS")
            Case Keys.F2
                Call Altas()
            Case Keys.F3
                Call Editar()
            Case Keys.F4
                Call Eliminar()
            Case Keys.F5
                Call Cancelar()
            Case Keys.F6
                Call Validar()
            Case Keys.F9
                Call Imprimir()
            Case Keys.F10
                Call Informes()
        End Select

    End Sub


    ''' <summary>
    ''' ControlForm returning True cancels the close. Validar uses the same test to stop a save.
    ''' </summary>
    Private Sub frmBancos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = objFunciones.ControlForm(Me.DxValidationProvider1)
    End Sub

    ''' <summary>
    ''' Toolbar clicks and function keys reach the same routines, so both entry points behave
    ''' identically.
    ''' </summary>
    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Call Validar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Call Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Call Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Call Editar()
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Call Altas()
    End Sub

    ''' <summary>
    ''' Duplicating needs a loaded record, because id 0 means nothing is selected.
    ''' </summary>
    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg

        If Me.txtnId.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione " & Me.sEl_La & " " & Me.sNombreDelRegistro & " a Duplicar", False, False, False, "", "")

            Me.txtnId.Focus()
            Exit Sub
        End If

        ' Switches to ALTAS without clearing the screen, so the shown values become the new
        ' record's values.
        Me.CtlBarraMto.ControlModo("ALTAS")
        Me.nbModoBarra.Caption = "ALTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        Me.CtlBarraMto.aceDuplicar.Visible = False
        ' With the id blank, Validar turns it into 0 and takes the next counter value. An id typed
        ' by the user is instead checked against existing rows.
        Me.txtnId.EditValue = ""
        Me.txtnId.Focus()
    End Sub


    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Call Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' An id of 0 means no record is loaded, so there is nothing to attach files to.
        If Me.txtnId.EditValue = 0 Then
            Exit Sub
        End If

        objSuite.AdjuntarFicheros(Me.sNomTabla, Me.txtnId.EditValue, False)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSeguimiento As New frmSeguimiento
        ' The window title combines the record label, id and bank name. The history is then shown
        ' modally.
        frmSeguimiento.Text = Me.sNombreDelRegistro & ": " & Me.txtnId.EditValue & " - " & Me.txtNombre.Text
        frmSeguimiento.MostrarSeguimiento(CStr(Me.txtnId.EditValue), Me.sTipoDocInciden)
        frmSeguimiento.ShowDialog()
    End Sub


    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        ' Lookups run only while entering or editing data, and only when a postal code was typed.
        If Me.txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        ' Each of the three calls reads one field (strPoblaci, strProvinc or strPais) from the
        ' CodPos row whose strCodigo matches the typed code. That is three separate lookups for
        ' one code.
        Me.txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", Me.txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

        Me.txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", Me.txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

        Me.txtPais.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", Me.txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
    End Sub

    Private Sub Altas()

        ' The screen is cleared first, so the new record starts empty apart from the values set
        ' below.
        objFunciones.BorrarPantalla(Me)

        Me.CtlBarraMto.ControlModo("ALTAS")
        Me.nbModoBarra.Caption = "ALTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        Me.CtlBarraMto.aceDuplicar.Visible = False

        ' The registration date defaults to now. Validating straight after adding the not-blank
        ' rules shows the warnings on every empty required field.
        Me.dtFechaAlta.EditValue = Now
        ComprobarControlesObligados(False)
        Me.DxValidationProvider1.Validate()
        ' Disabling the grid stops a row selection from replacing the fields while data is being
        ' entered.
        Me.grdAuxiliar.Enabled = False

        'PARA el Asignar desde Cuentas Bancarias
        Me.txtCodCliPro.EditValue = nCodigo
        ' The caller's customer/supplier code and name are refilled after the screen is cleared.
        Me.txtNomCliPro.Text = sNombre

        Me.txtEntidad.Focus()
    End Sub


    Private Sub Editar()
        ' Unlike Altas, the screen keeps the loaded record.
        Me.CtlBarraMto.ControlModo("EDITAR")
        Me.nbModoBarra.Caption = "EDICIÓN"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        Me.CtlBarraMto.aceDuplicar.Visible = False

        ComprobarControlesObligados(False)
        Me.DxValidationProvider1.Validate()
        Me.grdAuxiliar.Enabled = False
        ' The id box is locked, because Validar's EDITAR branch uses txtnId as the key of the row
        ' to update.
        Me.txtnId.Enabled = False
    End Sub

    Private Sub Eliminar()
        ' The toolbar enters ELIMINAR before the confirmation question.
        Me.CtlBarraMto.ControlModo("ELIMINAR")

        If objMsgBoxVoz.Show("Desea Eliminar " & Me.sEl_La & " " & Me.sNombreDelRegistro & " ?", False, True, False, "", "") = vbYes Then

            ' The incident text is built before the delete and the screen clear, while name, IBAN
            ' and customer name are still on screen. It is logged under the upper-cased table
            ' name.
            Dim sCadena_Incidencia As String = "BANCO ELIMINADO:" & vbCrLf &
                         Me.txtNombre.Text & " " & Me.txtIban.Text & " (" & Me.txtNomCliPro.Text & ")"

            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(Me.sNomTabla), Me.txtnId.EditValue, sCadena_Incidencia)

            ' Deletes the row whose nIdTabla column equals the shown id.
            objFunciones.Eliminar_Registro(Me.sNomTabla, nIdTabla, Me.txtnId.EditValue, "'", "", "")


            objFunciones.BorrarPantalla(Me)

            Me.CtlBarraMto.ControlModo("CANCELAR")
            Me.nbModoBarra.Caption = "CONSULTAS"
            Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        End If

        ' Both answers end in CONSULTAS with the grid reloaded. On No, the fields keep the record.
        Me.CtlBarraMto.ControlModo("CONSULTAS")
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        CargarTabla()
        Me.txtNombre.Focus()
    End Sub
    Private Sub Cancelar()
        ' ALTAS and CONSULTAS clear the screen. EDITAR only leaves edit mode, because the record
        ' is reloaded below anyway.
        Select Case Me.CtlBarraMto.ModoBarra
            Case "ALTAS"
                Me.CtlBarraMto.ControlModo("CANCELAR")

                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                Me.CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                Me.CtlBarraMto.ControlModo("CANCELAR")

                objFunciones.BorrarPantalla(Me)
        End Select


        'PARA el Asignar desde Cuentas Bancarias
        Me.txtNomCliPro.Text = sNombre
        Me.txtCodCliPro.EditValue = nCodigo


        ' Every branch then drops the required-field rules, resets txtnId to nId and reloads that
        ' record. Grid and id box are enabled again.
        ComprobarControlesObligados(True)
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        Me.CtlBarraMto.aceDuplicar.Visible = True
        Me.txtnId.EditValue = Me.nId
        ' Keeps the search position in step with the reloaded id.
        Funciones.clsFunciones.sItemBuscarKeyDown = Me.txtnId.EditValue
        CargarDocumento()
        Me.grdAuxiliar.Enabled = True
        Me.txtnId.Enabled = True

        Me.txtNombre.Focus()
    End Sub


    Private Sub Validar()

        ' Len counts characters, not digits. These checks stop at the first part whose length is
        ' not 4, 4, 2 and 10, and move the cursor to that part.
        If Len(Me.txtEntidad.Text) <> 4 Then
            objMsgBoxVoz.Show("Introduzca 4 Dígitos para la Entidad", False, False, False, "", "")
            Me.txtEntidad.Focus()
            Exit Sub
        End If

        If Len(Me.txtSucursal.Text) <> 4 Then
            objMsgBoxVoz.Show("Introduzca 4 Dígitos para la Sucursal", False, False, False, "", "")
            Me.txtSucursal.Focus()
            Exit Sub
        End If

        If Len(Me.txtDc.Text) <> 2 Then
            objMsgBoxVoz.Show("Introduzca 2 Dígitos para el Dígito de control", False, False, False, "", "")
            Me.txtDc.Focus()
            Exit Sub
        End If

        If Len(Me.txtCuenta.Text) <> 10 Then
            objMsgBoxVoz.Show("Introduzca 10 Dígitos para la Cuenta", False, False, False, "", "")
            Me.txtCuenta.Focus()
            Exit Sub
        End If

        ' Runs the not-blank rules after the length checks.
        If objFunciones.ControlForm(Me.DxValidationProvider1) Then Exit Sub

        ' A control digit of "**" passes the length check and skips the account check-digit
        ' verification.
        If Me.txtDc.Text <> "**" Then
            Dim sEsta = objFunciones.BancoControlDigito(Me.txtEntidad.Text, Me.txtSucursal.Text, Me.txtDc.Text, Me.txtCuenta.Text)
            If sEsta <> "Correcto" Then
                objMsgBoxVoz.Show("La cuenta es incorrecta, revísela", False, False, False, "", "")
                Me.txtEntidad.Focus()
                Exit Sub
            End If
        End If


        ' The IBAN is the value returned by IBAN_DigitoControl followed by the account in groups
        ' of four. For example, entity 2100, branch 0418, DC 45 and account 0200051332 give the
        ' returned prefix followed by " 2100 0418 4502 0005 1332".
        Dim Iban_original = objFunciones.IBAN_DigitoControl(Me.txtEntidad.Text & Me.txtSucursal.Text & Me.txtDc.Text & Me.txtCuenta.Text, "")
        Iban_original = Iban_original & " " & Me.txtEntidad.Text & " " & Me.txtSucursal.Text & " " & Me.txtDc.Text & Strings.Left(Me.txtCuenta.Text, 2) & " " & Strings.Left(Strings.Right(Me.txtCuenta.Text, 8), 4) & " " & Strings.Right(Me.txtCuenta.Text, 4)

        Me.txtIban.Text = Iban_original


        ' Keeps the first 20 characters of the formatted IBAN and appends eight asterisks. With a
        ' 4-character prefix, that keeps the prefix and the first three groups.
        Dim Cuenta_Asteriscos = Strings.Left(Iban_original, 20) & "********"

        Me.txtCtaAsteriscos.Text = Cuenta_Asteriscos

        Select Case Me.CtlBarraMto.ModoBarra

            Case "EDITAR"
                ' ControlCambios compares the form with the row in obRegistros at iPos. It runs
                ' before the update and before obRegistros is re-read, so it still sees the stored
                ' values.
                objControlcambios.ControlCambios(Me, "Editar", Me.sNomTabla, obRegistros.dsDatos, iPos, objFunciones.Usuario, Me.sTipoDocInciden, Me.txtnId, False)

                objFunciones.Modificar_Registro(Me, Me.sNomTabla, nIdTabla, Me.txtnId.EditValue, "'")
            Case "ALTAS"

                ' A blank or 0 id gets the next value from ContadorPorMaximo. Any other id is kept
                ' as typed.
                If Me.txtnId.Text = "" Then Me.txtnId.EditValue = 0
                If Me.txtnId.EditValue = 0 Then Me.txtnId.EditValue = objFunciones.ContadorPorMaximo(Me.sNomTabla, nIdTabla)

                ' A non-Nothing dsDatos means a row with this id already exists, so the save stops
                ' and the cursor goes back to the id.
                Dim obRegistrosN = objFunciones.ConsultarRegistroNew(Me.sNomTabla, Me.txtnId.Tag, Me.txtnId.EditValue, 0)
                If Not obRegistrosN.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    Me.txtnId.Focus()
                    Exit Sub
                End If


                Dim sCadena = "ALTA BANCO" & vbCrLf &
                         Me.txtNombre.Text & " " & Me.txtIban.Text

                ' The creation is logged under sTipoDocInciden before the row is written.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, Me.sTipoDocInciden, Me.txtnId.EditValue, sCadena)

                objFunciones.Crear_Registro(Me, Me.sNomTabla)

                'SI VIENE de Cuentas Bancarias con Alta de Bancos, actualizase el combo
                If Me.frmQueMeLlama.GetType().GetProperty("slueIdBanco") IsNot Nothing AndAlso objFunciones.QuitarNuloN(Me.frmQueMeLlama.slueIdBanco.EditValue) = 0 Then
                    Me.frmQueMeLlama.slueIdBanco.EditValue = Me.txtnId.EditValue
                End If


        End Select


        ' After either branch, the grid is reloaded and the form returns to browsing.
        CargarTabla()
        Me.CtlBarraMto.ControlModo("CONSULTAS")
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        Me.CtlBarraMto.aceDuplicar.Visible = True
        Me.txtnId.Enabled = True


        ' The not-blank rules are dropped once the data is saved.
        ComprobarControlesObligados(True)

        ' obRegistros is re-read for the saved id, so the next edit compares against the row just
        ' written.
        obRegistros = objFunciones.ConsultarRegistroNew(Me.sNomTabla, Me.txtnId.Tag, Me.txtnId.EditValue, 0)
        Me.grdAuxiliar.Enabled = True

    End Sub

    Private Sub Imprimir()

    End Sub
    Private Sub Informes()

    End Sub
    ''' <summary>
    ''' False adds not-blank rules with automatic validation. True switches to manual mode,
    ''' clears the shown errors and drops the rules, so the emptied screen can be closed.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        '--------------------------------------------------------------
        'Control de editores de validación obligatoria para guardar Datos
        '--------------------------------------------------------------

        Dim condition As ConditionValidationRule = New ConditionValidationRule()
        ' The same rule instance is shared by all six required editors.
        If Not bCancelar = True Then
            With condition
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            ' Auto mode checks each editor as the user leaves it, rather than only when Validate
            ' is called.
            Me.DxValidationProvider1.ValidationMode = ValidationMode.Auto
            Me.DxValidationProvider1.SetValidationRule(Me.txtNombre, condition)
            Me.DxValidationProvider1.SetValidationRule(Me.dtFechaAlta, condition)

            Me.DxValidationProvider1.SetValidationRule(Me.txtEntidad, condition)
            Me.DxValidationProvider1.SetValidationRule(Me.txtSucursal, condition)
            Me.DxValidationProvider1.SetValidationRule(Me.txtDc, condition)
            Me.DxValidationProvider1.SetValidationRule(Me.txtCuenta, condition)

        Else
            Me.DxValidationProvider1.ValidationMode = ValidationMode.Manual
            Me.DxValidationProvider1.RemoveControlError(Me.txtNombre)
            Me.DxValidationProvider1.RemoveControlError(Me.dtFechaAlta)
            Me.DxValidationProvider1.RemoveControlError(Me.txtEntidad)
            Me.DxValidationProvider1.RemoveControlError(Me.txtSucursal)
            Me.DxValidationProvider1.RemoveControlError(Me.txtDc)
            Me.DxValidationProvider1.RemoveControlError(Me.txtCuenta)
            For Each c As Control In {Me.txtNombre, Me.dtFechaAlta, Me.txtEntidad, Me.txtSucursal, Me.txtDc, Me.txtCuenta} : Me.DxValidationProvider1.SetValidationRule(c, Nothing) : Next
        End If

    End Sub

    Private Sub Incidencias()
        ' With id 0 there is no bank to show incidents for.
        If Me.txtnId.EditValue = 0 Then
            Exit Sub
        End If

        objAuxiliares.MostrarIncidenciasDoc(Me.txtnId.EditValue, Me.sNomTabla, "Incidencias del Banco " & Me.txtNombre.Text, "", False)
    End Sub

    Private Sub CargarTabla()

        Dim Diseño As Funciones.DiseñoGrid
        ' sFiltro is appended straight after the table name. It must be empty or start with a
        ' space and its own WHERE clause.
        Dim sConsulta As String = "SELECT numID, strNomBan, strSwift, strCtaExtran, strCpBanco, " _
             & "strDomBanco, strPobBanco, strProvBanco, strPaisBanco, strTelBan, strFaxBan, strEmailBan, strWebBan, strTipo, numCPRTA, " _
             & "strNomCPRTA, strSufijo, bolCtaRemesa, strCtaContaReme, numRiesgo, fecFechaAlta, numLimitePapelFisico, " _
             & "strCtaAsterisco, strIBAN, fecFechaMandato FROM " & Me.sNomTabla & Me.sFiltro

        ' Each row gives a column caption, the source field from the SELECT, a width and a data
        ' type. Fields of the SELECT without a row here get no grid column from this layout.
        Diseño.sDatosGridView = {
                                {"ID", "numID", "50", "Entero"},
                                {"Nombre", "strNomBan", "150", "Texto"},
                                {"IBAN", "strIBAN", "200", "Texto"},
                                {"Código BIC", "strSwift", "95", "Texto"},
                                {"Nº Cuenta Extranjera", "strCtaExtran", "95", "Texto"},
                                {"Teléfono", "strTelBan", "95", "Texto"},
                                {"Fax", "strFaxBan", "95", "Texto"},
                                {"E-mail", "strEmailBan", "150", "Texto"},
                                {"WEB", "strWebBan", "95", "Texto"},
                                {"Código Postal", "strCpBanco", "80", "Texto"},
                                {"Domicilio", "strDomBanco", "150", "Texto"},
                                {"Población", "strPobBanco", "100", "Texto"},
                                {"Provincia", "strProvBanco", "95", "Texto"},
                                {"País", "strPaisBanco", "95", "Texto"}
                               }

        ' The grid title includes the bank name shown when the grid is reloaded.
        Me.grdAuxiliar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdAuxiliar, Me.grdAuxiliarView, " ",
                                                       Diseño.sDatosGridView,
                                                       "Listado de " & Me.sNombreDelRegistro & "  (" & Me.txtNombre.Text & ")",
                                                       Me.sNomTabla,
                                                       sConsulta,
                                                       False,
                                                       False,
                                                       False,
                                                       False,
                                                       False,
                                                       Nothing)

    End Sub
End Class
