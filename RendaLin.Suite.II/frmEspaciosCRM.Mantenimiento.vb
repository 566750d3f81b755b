' Maintains one record of the CRM_Espacios table: toolbar events and function keys drive a mode
' kept in CtlBarraMto.ModoBarra ("CONSULTAS", "ALTAS", "EDITAR", "ELIMINAR"), while nbModoBarra
' shows the mode's caption and colour. The record key is txtCodigo, and sItemBuscarKeyDown carries
' it between searches, navigation and reactivation so the form can reload the same record. Validar
' writes according to the current mode, saves the photo, then returns to query mode and re-reads
' obRegistros as the baseline for the next change log. When bLlamaDesdeFuera is set, the search
' list is not loaded and the form closes after saving or cancelling.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports Funciones.clsFunciones

Partial Public Class frmEspaciosCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

    Private lSql As String = ""
    Private sTabla As String = ""
    Private bCanceloCambio As Boolean = False

#Region "CONTROL BOTONES BARRA"
    ''' <summary>
    ''' Starts in query mode so that the first Activated pass is allowed to load a record.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CtlBarraMto.ModoBarra = "CONSULTAS"
    End Sub

    ''' <summary>
    ''' Runs every time the form regains focus, unless bNoActivatedForm suppresses it. The reload
    ''' happens only in query mode, so returning to the form during an add or edit leaves the typed
    ''' values untouched. With txtCodigo at 0 and sItemBuscarKeyDown empty, nothing is loaded.
    ''' </summary>
    Private Sub frmOperarios_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        If bNoActivatedForm Then
            Exit Sub
        End If

        If sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = sItemBuscarKeyDown
        End If

        txtEspacio.Focus()

        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            Exit Sub
        End If

        ' A non-zero code becomes the shared key before loading. A zero code falls back to the
        ' last remembered key, if there is one.
        If txtCodigo.EditValue <> 0 Then
            sItemBuscarKeyDown = txtCodigo.EditValue

            CargarDocumento()
        Else                        ' Si el valor del registro es = 0 o de base de datos el control esta vacio
            If sItemBuscarKeyDown <> "" Then    ' Asegurarse de que existe una asignacion anterior
                CargarDocumento()
            End If

        End If
    End Sub


    ''' <summary>
    ''' When another form opens this one, the spaces list is not filled, search is hidden and the
    ''' mode is not forced to query, so the caller decides the mode.
    ''' </summary>
    Private Sub frmOperarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")


        If bLlamaDesdeFuera = False Then
            CargarFicheroEspacios("")
        Else
            ctlBuscar.Visible = False
        End If

        CtlBusquedas1.lblInfoDoc.Text = "     FICHA ESPACIOS"

        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, False)
        If bLlamaDesdeFuera = False Then CtlBarraMto.ModoBarra = "CONSULTAS"

        'PERSONALIZACION DE MENUS( PERSONALIZAR EN ALTAS, BAJAS Y BÚSQUEDAS)
        CtlBarraMto.aceDuplicar.Text = "Duplicar Espacio"
        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        objBuscarGrid.InicializaControlBuscar(Me.grdGrupos, Me.grdGruposView, Me.Name, ctlBuscar, True)

        ' Attaches the banded-grid handler to each view. The field is overwritten on each pass, so
        ' it keeps only the last instance.
        For Each oGrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In Me.grdGrupos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(oGrid, True)
        Next

        'Quitar botón rentabilidad
        CtlBarraMto.aceRentabilidad.Dispose()

    End Sub

    Private Sub frmOperarios_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode

            ' Enter in query mode builds a filter from the form and refills the search list. One
            ' match opens that record on page 1, several matches show the list on page 0, and no
            ' match leaves the page as it is.
            Case Keys.Enter And CtlBarraMto.ModoBarra = "CONSULTAS"
                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "CRM_Espacios", nbModoBarra.Caption)
                Call CargarFicheroEspacios(objProcesoKeyDownForm.sWhereDevuelto)

                Select Case CtlBusquedas1.grdBuscarView.RowCount
                    Case 1
                        sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strReferencia")
                        NavigationMAIN.SelectedPageIndex = 1
                        CargarDocumento()

                    Case Is > 1
                        NavigationMAIN.SelectedPageIndex = 0
                End Select

            Case Keys.F2
                Call Altas()

            Case Keys.F3
                Call Editar()

            Case Keys.F4
                Call Eliminar()

            Case Keys.F5
                Call Cancelar()

            Case Keys.F6
                Validar()
            Case Keys.F9
                Imprimir()

            Case Keys.F10
                Informes()

        End Select

    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub
    ''' <summary>
    ''' Clears the screen and hides record navigation and duplicate, so the user cannot leave an
    ''' unsaved new record by moving to another one.
    ''' </summary>
    Public Sub Altas()
        objFunciones.BorrarPantalla(Me)
        CtlBarraMto.aceDuplicar.Visible = False
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        CtlBarraMto.aceDuplicar.Visible = False
        EnciendeBotonesBarra(False)
        txtEspacio.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    ''' <summary>
    ''' The code is locked because Validar uses it as the key for Modificar_Registro.
    ''' </summary>
    Private Sub Editar()
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        EnciendeBotonesBarra(True)
        CtlBarraMto.aceDuplicar.Visible = False
        txtCodigo.Enabled = False

    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. On Yes, the code and name are logged as an incidence before the
    ''' row is deleted, since they cannot be read afterwards.
    ''' </summary>
    Private Sub Eliminar()

        Dim sEstadoAnterior As String

        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            sEstadoAnterior = "ELIMINADO" & vbCrLf & txtCodigo.EditValue & " " & txtEspacio.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ESPACIOS", txtCodigo.EditValue, sEstadoAnterior)

            objFunciones.Eliminar_Registro("CRM_Espacios", "numIdEspacio", txtCodigo.EditValue, "'", "", "")
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.ControlModo("CANCELAR")

            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        Else
            ' On No, the record stays on screen and the form returns to query mode.
            CtlBarraMto.ControlModo("CONSULTAS")
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            txtEspacio.Focus()
        End If

    End Sub


    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        ' A form opened from elsewhere is simply closed, whatever the mode.
        If bLlamaDesdeFuera Then Me.Close() Else Call Cancelar()
    End Sub

    ''' <summary>
    ''' Adding clears the screen, while editing returns to query mode without clearing, so the
    ''' record stays visible. After every branch the caption shows BÚSQUEDAS, navigation and
    ''' duplicate come back, and the code is editable again.
    ''' </summary>
    Private Sub Cancelar()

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

        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True

        EnciendeBotonesBarra(False)
        CargarDatosVinculados()

        txtCodigo.Enabled = True
        txtEspacio.Focus()
    End Sub


    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    ''' <summary>
    ''' Duplicating needs a loaded record. It keeps the current field values, switches to add mode
    ''' and sets the code to 0, so Validar's add branch takes a counter value unless the user types
    ''' a code.
    ''' </summary>
    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Espacio para Duplicar", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        nbModoBarra.Caption = "DUPLICAR OPERARIO"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False

        'REALIZAR UN ALTAS
        CtlBarraMto.ControlModo("ALTAS")

        txtCodigo.EditValue = 0
        txtCodigo.Focus()

    End Sub

    ''' <summary>
    ''' Runs for both edit and add. Any other mode skips the database writes but still saves the
    ''' image and refreshes the form.
    ''' </summary>
    Private Sub Validar()
        Select Case CtlBarraMto.ModoBarra

            Case "EDITAR"
                ' ControlCambios compares the form against the obRegistros snapshot from the last
                ' load or save, so it must run before the row is modified.
                objControlcambios.ControlCambios(Me, "Editar", "CRM_Espacios", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Espacio", txtCodigo, False)
                objFunciones.Modificar_Registro(Me, "CRM_Espacios", "numIdEspacio", txtCodigo.EditValue, "'")

            Case "ALTAS"
                ' A code of 0 means the user typed none, so one is taken from ContadorPorMaximo on
                ' the key column.
                If txtCodigo.EditValue = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("CRM_Espacios", "numIdEspacio")
                End If
                'CREAR_REGISTRO
                Dim oExistente As Funciones.struDatos = objFunciones.ConsultarRegistroNew("CRM_Espacios", txtCodigo.Tag, txtCodigo.EditValue, 0)

                ' An existing row with this key stops the save before any incidence is logged or
                ' row created, and focus returns to the code.
                If oExistente.dsDatos IsNot Nothing Then                                  ' Si el registro existe se avisa
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                End If

                'NOTIFICAR_INCICENCIAS
                Dim sEstadoAnterior As String = "ALTA" & vbCrLf & txtCodigo.EditValue & " " & txtEspacio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CRM_Espacios", txtCodigo.EditValue, sEstadoAnterior)

                objFunciones.Crear_Registro(Me, "CRM_Espacios")

        End Select

        ' Runs after the row is written, so the photo is stored against the final code, including
        ' one assigned by the counter.
        objFunciones.GuardarImagen("CRM_Espacios", "numIdEspacio", "imgFoto", 0, picFoto.Image, txtCodigo.EditValue, "")
        ' Lets pending UI messages run after the database writes and before the form changes mode
        ' or closes.
        System.Windows.Forms.Application.DoEvents()

        If bLlamaDesdeFuera Then
            Me.Close()
        Else
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
            CtlBarraMto.aceDuplicar.Visible = True
            txtCodigo.Enabled = True
            ' Poner valores del Registro para comprobar si lo ha modificado
            obRegistros = objFunciones.ConsultarRegistroNew("CRM_Espacios", txtCodigo.Tag, txtCodigo.EditValue, 0)

            NotificacionesBarra()
        End If

    End Sub



    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub Imprimir()

        ' The report filter is built from the current code.
        objInformes.MuestraFormatos("CRM_Espacios", "CRM_Espacios", " WHERE numCodigo=" & txtCodigo.EditValue, False, "")
    End Sub
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("CRM_Espacios")
    End Sub

    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click

        ' Moves to the neighbouring code, using "<" with DESC here and ">" with ASC below. The
        ' record is loaded only when the call returns True.
        If objFunciones.MoverRegistrosBotones( _
                "CRM_Espacios", "numIdEspacio", "DESC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'") Then
            CargarDocumento()
        End If
    End Sub

    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        If objFunciones.MoverRegistrosBotones( _
                "CRM_Espacios", "numIdEspacio", "ASC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'") Then
            CargarDocumento()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos

        ' Attachments, like incidences, need a saved record, so a code of 0 does nothing.
        If txtCodigo.EditValue = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("Espacio", txtCodigo.EditValue, False)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento

        Dim oSeguimiento As New frmSeguimiento
        oSeguimiento.Text = "Espacio: " & txtCodigo.EditValue & " - " & txtEspacio.Text
        oSeguimiento.MostrarSeguimiento(txtCodigo.EditValue, "Espacio")
        ' Shown modally, so NotificacionesBarra refreshes only after the tracking window closes.
        oSeguimiento.ShowDialog()

        NotificacionesBarra()


    End Sub

    Private Sub Incidencias()
        If txtCodigo.EditValue = 0 Then Exit Sub
        ' The code is converted with CStr because MostrarIncidenciasDoc is passed the key as a
        ' string.
        objAuxiliares.MostrarIncidenciasDoc(CStr(txtCodigo.EditValue), "Espacio", "Incidencias del Espacio " & txtEspacio.Text, "", False)
    End Sub
#End Region
End Class
