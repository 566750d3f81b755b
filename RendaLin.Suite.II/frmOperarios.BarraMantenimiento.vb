' Drives the worker record form through the maintenance toolbar's modes (consult, new, edit,
' delete, duplicate) and the matching function keys. Load fills every combo, search grid and
' colour handler and starts in CONSULTAS. Altas, Editar and duplication unlock the fields and the
' validator; Validar saves; Cancelar and Eliminar return to searching. Each mode change sets the
' toolbar mode, the mode caption and its colour together. A saved or deleted record is logged
' through objControlcambios. obRegistros is reloaded after each save, so the next edit's change
' log compares against what was just stored.
Imports Auxiliares
Imports DevExpress.XtraEditors
Imports Funciones
Imports Informes

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"


#End Region


    Private Sub frmOperarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs first so the generic form setup is in place before any grid, combo or toolbar state
        ' below is set.
        objFunciones.InicializaForm(Me)

        ' An empty argument is passed for the first load of the worker list.
        CargarFicheroOperarios("")


        CtlBusquedas1.lblInfoDoc.Text = "     FICHA OPERARIOS"
        ' The main search grid is set up before its saved column layout is applied on the next
        ' line.
        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)
        objBuscarGrid.CargaConfiguracionPosicionColGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView)

        'COMBOS
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario)

        ' Each tab grid is paired with its own search box under this form's name; only the
        ' appointments grid passes False as the last argument.
        objBuscarGrid.InicializaControlBuscar(GridEventos, GridEventosView, Me.Name, CtlBuscarDoc, True)
        objBuscarGrid.InicializaControlBuscar(grdNominas, grdNominasView, Me.Name, CtlBuscarNom, True)
        objBuscarGrid.InicializaControlBuscar(grdLaboral, grdLaboralView, Me.Name, ctlBuscar3, True)
        objBuscarGrid.InicializaControlBuscar(grdCursos, grdCursosView, Me.Name, ctlBuscar4, True)
        objBuscarGrid.InicializaControlBuscar(grdRevMedica, grdRevMedicaView, Me.Name, ctlBuscar5, True)
        objBuscarGrid.InicializaControlBuscar(grdMuestras, grdMuestrasView, Me.Name, ctlBuscar6, True)
        objBuscarGrid.InicializaControlBuscar(grdCitas, grdCitasView, Me.Name, scCitas, False)

        'Navegador barra
        nbModoBarra.Appearance.ForeColor = System.Drawing.Color.White
        nbPagosEventos.Appearance.ForeColor = System.Drawing.Color.White

        nbPagosEventos.Appearance.BackColor = System.Drawing.Color.LimeGreen

        objSlueGrid.CargarGruposCRM(slueEtapaInicioView, slueEtapaInicioCRM)

        ' The form starts in consult mode by setting the toolbar mode directly, not through
        ' ControlModo.
        CtlBarraMto.ModoBarra = "CONSULTAS"

        'Cambio texto Duplicar
        CtlBarraMto.aceDuplicar.Text = "Duplicar Operario"
        'COMBOS
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, 1234567890, "Operario", "BANCOSOPERARIOS")
        'Profesiones
        objSlueGrid.CargarTecnicos(slueProfesionView, slueProfesion)
        objSlueGrid.CargarTecnicos(slueProfesion2View, slueProfesion2)
        'Fechas de Revisión Medica
        objSlueGrid.CargarRevisiones(slueRevisionesView, slueRevisiones)
        'Operarios Activos o no, Plantilla o Externos
        Me.CtlBusquedas1.cboTipo.Properties.Items.Add("Activo")
        CtlBusquedas1.cboTipo.Properties.Items.Add("Autónomo")
        CtlBusquedas1.cboTipo.Properties.Items.Add("En Plantilla")
        CtlBusquedas1.cboTipo.Properties.Items.Add("Freelance")
        CtlBusquedas1.cboTipo.Properties.Items.Add("TODOS")
        CtlBusquedas1.cboTipo.SelectedIndex = 4
        dtFechaMuestra.EditValue = Now
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)
        'Proveedor de Referencias
        objSlueGrid.CargarReferencias(slueRefView, slueRef)

        'cargar combos Estado Civil
        cboEstadoCivil.Properties.Items.Add("(...)")
        cboEstadoCivil.Properties.Items.Add("Soltero/a")
        cboEstadoCivil.Properties.Items.Add("Casado/a")
        cboEstadoCivil.Properties.Items.Add("Separado/a")
        cboEstadoCivil.Properties.Items.Add("Divorciado/a")
        cboEstadoCivil.Properties.Items.Add("Viudo/a")
        ' Index 0 is the "(...)" placeholder, so no marital status is chosen until the user picks
        ' one.
        cboEstadoCivil.SelectedIndex = 0
        'Tipo Contrato
        cboTipoContrato.Properties.Items.Add("(...)")
        cboTipoContrato.Properties.Items.Add("C. Anexo")
        cboTipoContrato.Properties.Items.Add("Prorroga")
        cboTipoContrato.Properties.Items.Add("Contrato")
        ' As with marital status, index 0 leaves the contract type on the "(...)" placeholder.
        cboTipoContrato.SelectedIndex = 0
        'Plaforma de la App Móvil
        cboPlataformaApp.Properties.Items.Add("ANDROID")
        cboPlataformaApp.Properties.Items.Add("IPHONE")

        'Para variables de Tipo Publico (NO hay que declarar dim pepe as new)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdLaboralView, True)
        ' Each banded grid view gets its own colouring handler, built with True as the second
        ' argument.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdMuestrasView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdRevMedicaView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCursosView, True)

        ' Plain grid views get the GRIDVIEW variant of the same colouring handler.
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdNominaPagosView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(GridEventosView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdNominasView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdLlamamientosView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdCitasView, True)

        ' Runs after every grid above has been set up.
        CrearColumnas()

        txtCodigo.Focus() 'Para que al entrar se posicione en el primer control.
        Revisiones()
        CtlBusquedas1.PanelFamSubFam.Visible = True
        CtlBusquedas1.PanelFamSubFam.Height = 45

        'Activar Combo para búsquedas
        CtlBusquedas1.cboTipo.Visible = True
        ' Reads the web flag from row Id 1 of ConfiguracionGeneral; CBool turns the stored value
        ' into a Boolean.
        Dim bolWEB As Boolean = CBool(objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1))
        If bolWEB = False Then
            ' Without the web option the mobile app panel stays disabled, although its platform
            ' combo is still filled.
            panelAppMovil.Enabled = False
        End If
        CargarTileProfesiones()
    End Sub



    ''' <summary>
    ''' F2 new, F3 edit, F4 delete, F5 cancel, F6 save, F9 print and F10 reports; F7 search reaches
    ''' the form only through the toolbar event.
    ''' </summary>
    Private Sub frmOperarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : Altas()
            Case Keys.F3 : Editar()
            Case Keys.F4 : Eliminar()
            Case Keys.F5 : Cancelar()
            Case Keys.F6 : Validar()
            Case Keys.F9 : Imprimir()
            Case Keys.F10 : Informes()
        End Select
    End Sub

    Private Sub frmOperarios_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result from ControlForm cancels the close and keeps the form open.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub


#Region "BarraMantenimiento"
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub Altas()
        ' Clears every field first, so a new record never inherits values from the record shown
        ' before.
        objFunciones.BorrarPantalla(Me)
        ' CONTROLES a TRUE cuando se borran los datos de los textbox (SI PROCEDE)
        NavigationUtilidades.SelectedPageIndex = 0

        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.Appearance.BackColor = System.Drawing.Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False 'Control Duplicar OFF
        ' CONTROLES DISABLE cuando se borran los datos de los textbox (SI PROCEDE)
        NavigationMAIN.SelectedPageIndex = 1

        ' False is passed here and in Cancelar and after a delete; Editar and Validar pass True.
        EnciendeBotonesBarra(False)

        'Ponemos fechas en Tablero CRM
        Me.dtFechaAlta.EditValue = Now()
        'Controles Obligatorios 
        ComprobarControlesObligados(False)
        ' Runs the validator at once, so empty required fields are flagged before the user types
        ' anything.
        DxValidationProvider1.Validate() '- Validator Error Provider
        cmdBanco.Visible = False

        nbMuestras.Appearance.BackColor = System.Drawing.Color.WhiteSmoke

        nbPagosEventos.Appearance.BackColor = System.Drawing.Color.LimeGreen

        ' Tab colours are adjusted only for the Calmness and Sharpness palettes; any other palette
        ' leaves them as they are.
        If (DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness") Then
            nbCursos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbHistoLaboral.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbReviMedica.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbNominas.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbLlamamientos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke

            nbPagosEventos.Appearance.ForeColor = System.Drawing.Color.White

            nbMuestras.Appearance.ForeColor = System.Drawing.Color.Black
            nbCursos.Appearance.ForeColor = System.Drawing.Color.Black
            nbHistoLaboral.Appearance.ForeColor = System.Drawing.Color.Black
            nbReviMedica.Appearance.ForeColor = System.Drawing.Color.Black
            nbNominas.Appearance.ForeColor = System.Drawing.Color.Black
            nbLlamamientos.Appearance.ForeColor = System.Drawing.Color.Black
        End If
        If (DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness") Then
            nbCursos.Appearance.BackColor = System.Drawing.Color.Transparent
            nbHistoLaboral.Appearance.BackColor = System.Drawing.Color.Transparent
            nbReviMedica.Appearance.BackColor = System.Drawing.Color.Transparent
            nbNominas.Appearance.BackColor = System.Drawing.Color.Transparent
            nbLlamamientos.Appearance.BackColor = System.Drawing.Color.Transparent

            nbPagosEventos.Appearance.ForeColor = System.Drawing.Color.White

            nbMuestras.Appearance.ForeColor = System.Drawing.Color.Black
            nbCursos.Appearance.ForeColor = System.Drawing.Color.Black
            nbHistoLaboral.Appearance.ForeColor = System.Drawing.Color.Black
            nbReviMedica.Appearance.ForeColor = System.Drawing.Color.Black
            nbNominas.Appearance.ForeColor = System.Drawing.Color.Black
            nbLlamamientos.Appearance.ForeColor = System.Drawing.Color.Black
        End If
        ' Called after the creation date is set and the screen has been cleared.
        EventosCRM()
        Me.txtNombre.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub
    Private Sub Editar()

        ' Unlike Altas, the screen is not cleared, so the loaded record is edited in place.
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        EnciendeBotonesBarra(True)
        CtlBarraMto.aceDuplicar.Visible = False 'Control Duplicar OFF
        'Controles Obligatorios 
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate() '- Validator Error Provider
        ' The bank button is shown only while editing; Altas, Cancelar and Validar hide it.
        cmdBanco.Visible = True

        nbModoBarra.Appearance.BackColor = System.Drawing.Color.Red
        ' The code is the key used by Modificar_Registro, so it is locked during editing and
        ' re-enabled after Validar or Cancelar.
        Me.txtCodigo.Enabled = False
    End Sub


    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub
    Private Sub Eliminar()
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.Appearance.BackColor = System.Drawing.Color.Red
        ' Nothing is deleted unless the user answers Yes.
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False) = MsgBoxResult.Yes Then
            'GUARDAMOS EL CONTROL DE CAMBIOS
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "OPERARIOS", txtCodigo.EditValue, "ELIMINADO" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text)

            ' Deletes by numCodigo using the code still on screen, before BorrarPantalla clears
            ' it.
            objFunciones.Eliminar_Registro("Operarios", "numCodigo", txtCodigo.EditValue, "'")

            'CONTROLES a TRUE cuando se borran los datos de los textbox (SI PROCEDE) 
            objFunciones.BorrarPantalla(Me)
            NavigationUtilidades.SelectedPageIndex = 0

            ' After a delete the toolbar goes to CANCELAR with an empty screen, while the caption
            ' shows CONSULTAS.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = System.Drawing.Color.LimeGreen
            EnciendeBotonesBarra(False)
        Else
            ' On No the record stays loaded and only the toolbar returns to consulting.
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = System.Drawing.Color.LimeGreen
            Me.txtNombre.Focus()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub Cancelar()
        ' What is discarded depends on the mode being left; every branch then falls through to the
        ' search steps below.
        Select Case CtlBarraMto.ModoBarra

            Case = "ALTAS"
                ' Cancelling a new record throws away everything typed.
                CtlBarraMto.ControlModo("CANCELAR")
                'CONTROLES a TRUE cuando se borran los datos de los textbox (SI PROCEDE)
                objFunciones.BorrarPantalla(Me)

            Case = "EDITAR"
                ' Cancelling an edit keeps the loaded fields but unlocks the code that Editar
                ' disabled.
                CtlBarraMto.ControlModo("CONSULTAS")
                txtCodigo.Enabled = True
                'CONTROLES a TRUE cuando se borran los datos de los textbox (SI PROCEDE)
            Case = "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                'TOOLBAR MODO CANCELAR
                CtlBarraMto.ControlModo("CANCELAR")
                'CONTROLES a TRUE cuando se borran los datos de los textbox (SI PROCEDE)
                objFunciones.BorrarPantalla(Me)
        End Select


        ' Whatever the previous mode, the form ends in search mode with the navigation arrows and
        ' Duplicar shown again.
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.Appearance.BackColor = System.Drawing.Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        cmdBanco.Visible = False
        CtlBarraMto.aceDuplicar.Visible = True 'Control Duplicar ON

        EnciendeBotonesBarra(False)
        ComprobarControlesObligados(True)

        NavigationUtilidades.SelectedPageIndex = 0 'Puntero la primera Pág del Nav

        ' The search is rerun and focus moves to the search box, so the user can pick another
        ' record straight away.
        Buscar()
        CtlBusquedas1.scBuscar.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg
        ' A code of 0 means no worker is loaded, so there is nothing to copy.
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario para Duplicar", False, False, False)
            txtCodigo.Focus()
            Exit Sub
        End If

        NavigationUtilidades.SelectedPageIndex = 0 'Puntero la primera Pág del Nav
        ' Enters ALTAS without clearing the screen, so the current worker's data becomes the new
        ' record's data.
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "DUPLICAR OPERARIO"
        nbModoBarra.Appearance.BackColor = System.Drawing.Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False 'Control Duplicar OFF

        'Ponemos a cero el ID para forzar grabar nuevo registro con ID autoincrement
        txtCodigo.EditValue = 0
        ' Because the code is now 0, Validar's ALTAS branch will number it; the user may type a
        ' code instead, which Validar checks for duplicates.
        txtCodigo.Focus()
    End Sub


    Private Sub Validar()
        ' A True result means validation failed; the user stays in the current mode to correct the
        ' fields.
        If objFunciones.ControlForm(DxValidationProvider1) Then
            Exit Sub
        End If
        Select Case CtlBarraMto.ModoBarra
            Case = "EDITAR" 'Modificar Registro
                'GUARDAMOS EL CONTROL DE CAMBIOS
                objControlcambios.ControlCambios(Me, "Editar", "Operarios", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Operario", txtCodigo)
                objFunciones.Modificar_Registro(Me, "Operarios", "numCodigo", txtCodigo.EditValue, "'")

            Case = "ALTAS" 'Alta Registro
                ' A code of 0, from Duplicar or left empty, gets the next number from
                ' ContadorPorMaximo on Operarios.numCodigo.
                If txtCodigo.EditValue = 0 Then  'ID autoincrement
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Operarios", "numCodigo")
                End If

                ' Looks up the code about to be used; the check also runs for plain new records,
                ' not only duplicates.
                Dim dsAuxiliar As Funciones.struDatos = objFunciones.ConsultarRegistroNew("Operarios", txtCodigo.Tag, txtCodigo.EditValue)
                ' A non-Nothing dataset means a worker with this code already exists, so the save
                ' stops and the form stays in ALTAS.
                If Not dsAuxiliar.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False)
                    txtCodigo.Focus()
                    Exit Sub
                End If

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Operarios", txtCodigo.EditValue, "ALTA" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text & " " & txtApellidos.Text) 'Creamos registro y volcamos el Control
                objFunciones.Crear_Registro(Me, "Operarios")
                ' Called only after a new record has been created.
                CambiarColorBoton(1) 'Cambiamos Color Botón


        End Select
        ' Runs after both the edit and the new-record branches, keyed by the code that was just
        ' saved or assigned.
        objFunciones.GuardarImagen("Operarios", "numCodigo", "imgFoto", 0, Me.picFoto.Image, txtCodigo.EditValue)

        EnciendeBotonesBarra(True)

        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Appearance.BackColor = System.Drawing.Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True 'Control Duplicar ON
        cmdBanco.Visible = False
        ' Unlocks the code again, undoing the lock that Editar applied.
        txtCodigo.Enabled = True
        ComprobarControlesObligados(True)

        'Actualizar dsDatos
        obRegistros = objFunciones.ConsultarRegistroNew("Operarios", txtCodigo.Tag, txtCodigo.EditValue)
        ' Refreshes the related data for the record that was just saved.
        CargarDatosVinculados()

    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        ' Same steps as the end of Cancelar, but without changing the mode.
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub Imprimir()
        ' Val turns the code into a number, so the report filter is numeric rather than text.
        objInformes.MuestraFormatos("Operarios", "Operarios", " WHERE numCodigo=" & Val(txtCodigo.EditValue), False)
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("Operarios")
    End Sub
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        ' Previous pairs descending order with "<"; CargarDocumento runs only when the call
        ' returns True.
        If objFunciones.MoverRegistrosBotones("Operarios", "numCodigo", "DESC", Me.txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'") = True Then
            CargarDocumento()
        End If
    End Sub

    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        ' Next is the mirror case, pairing ascending order with ">".
        If objFunciones.MoverRegistrosBotones("Operarios", "numCodigo", "ASC", Me.txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'") = True Then
            CargarDocumento()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments need a saved worker, so nothing happens while the code is 0.
        If txtCodigo.EditValue = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("Operario", txtCodigo.EditValue)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        'Mostramos el Seguimiento
        Dim frm As New frmSeguimiento

        ' The dialog title shows the worker's code and name.
        frm.Text = "Operario: " & txtCodigo.EditValue & " - " & txtNombre.Text

        frm.MostrarSeguimiento(txtCodigo.EditValue, "Operario")

        ' Shown modally, so the next line runs only after the dialog is closed.
        Call frm.ShowDialog()
        ' Refreshes the toolbar notifications once the follow-up dialog is closed.
        Call NotificacionesBarra()
    End Sub


#End Region



End Class
