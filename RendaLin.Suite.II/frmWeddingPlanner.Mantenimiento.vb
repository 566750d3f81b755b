' Maintenance screen for wedding planner records, driven by the mode string in
' CtlBarraMto.ModoBarra ("CONSULTAS", "ALTAS", "EDITAR", "ELIMINAR"). Toolbar events and function
' keys both route to the same private Altas, Editar, Eliminar, Cancelar and Validar methods. These
' switch the bar mode, recolour the nbModoBarra caption, show or hide record navigation and turn
' the required-field check on or off. Records are read, created, updated and deleted through
' objFunciones against the WeddingPlanners table keyed by numIdWPlanner, with a change entry
' written through objControlcambios before each write. The code to display is passed between
' screens in clsFunciones.sItemBuscarKeyDown, which Activated and the Enter search set before
' calling CargarDocumento.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports Funciones

Partial Public Class frmWeddingPlanner
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Numeric record key; zero means no record is loaded, which Duplicar, Adjuntos and Incidencias
    ''' check, and which Validar treats as a request to assign a new code.
    ''' </summary>
    Private WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit

    Private lSql As String = ""
    Private sTabla As String = ""

    Private bCanceloCambio As Boolean = False

    ''' <summary>
    ''' Starting in viewing mode makes the first Activated pass take the CONSULTAS branch and load
    ''' any pending code.
    ''' </summary>
    Public Sub New()

        ' Llamada requerida por el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CtlBarraMto.ModoBarra = "CONSULTAS"
    End Sub
    Private Sub frmOperarios_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' While bNoActivatedForm is set, activation neither refocuses nor reloads anything.
        If bNoActivatedForm Then Exit Sub

        ' A code handed over through sItemBuscarKeyDown is put into the code box first, so the
        ' check below sees it; only while viewing, so a record being added or edited keeps its own
        ' code.
        If CtlBarraMto.ModoBarra = "CONSULTAS" AndAlso clsFunciones.sItemBuscarKeyDown <> "" Then txtCodigo.EditValue = clsFunciones.sItemBuscarKeyDown
        txtWeddingPlanner.Focus()

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' With a code in the box, the code is stored as the pending item and its record is
            ' loaded; with zero, a load happens only if some other screen left a code pending.
            If txtCodigo.EditValue <> 0 Then
                clsFunciones.sItemBuscarKeyDown = txtCodigo.EditValue
                CargarDocumento()
            Else
                If clsFunciones.sItemBuscarKeyDown <> "" Then CargarDocumento()
            End If
        End If
    End Sub
    Private Sub frmOperarios_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The search grid is filled with an empty filter before the grid control is set up.
        objFunciones.InicializaForm(Me, "")
        CargarFicheroWeddinPlanners("")

        CtlBusquedas1.lblInfoDoc.Text = "     FICHA WEDDING PLANNERS"

        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)

        CtlBarraMto.ModoBarra = "CONSULTAS"

        CtlBarraMto.aceDuplicar.Text = "Duplicar Wedding Planner"
        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        ' The second search grid is set up the same way as the first, bound to ctlBuscar instead
        ' of the search panel.
        objBuscarGrid.InicializaControlBuscar(grdGrupos, grdGruposView, Me.Name, ctlBuscar, True)

        ' Each banded view gets its own event handler object, but the field keeps only the last
        ' one created.
        For Each obVistaGrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdGrupos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(obVistaGrid, True)
        Next

        ' The Rentabilidad action is disposed here, so it is removed from this form's bar.
        CtlBarraMto.aceRentabilidad.Dispose()
    End Sub
    Private Sub frmOperarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            ' Enter while viewing runs a search built from the form fields, and the returned WHERE
            ' text reloads the list. One match jumps to the detail page and loads it; more than
            ' one shows the list page; no match changes nothing.
            Case Keys.Enter And CtlBarraMto.ModoBarra = "CONSULTAS"

                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "WeddingPlanners", nbModoBarra.Caption)
                CargarFicheroWeddinPlanners(objProcesoKeyDownForm.sWhereDevuelto)

                'Aqui cargando en modo consultas
                Select Case CtlBusquedas1.grdBuscarView.RowCount
                    Case 1
                        ' The code of the single match comes from the strReferencia column and
                        ' becomes the pending item that CargarDocumento loads.
                        clsFunciones.sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strReferencia")
                        NavigationMAIN.SelectedPageIndex = 1
                        CargarDocumento()
                    Case Is > 1
                        NavigationMAIN.SelectedPageIndex = 0
                End Select

            ' Function keys mirror the toolbar: F2 add, F3 edit, F4 delete, F5 cancel, F6 save, F9
            ' print, F10 reports.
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
    Private Sub frmOperarios_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' ControlForm returning True (a validation problem) keeps the form open; Validar uses the
        ' same check to refuse saving.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub
    Private Sub Altas()
        ' The screen is cleared first so no values from the previously shown record carry into the
        ' new one.
        objFunciones.BorrarPantalla(Me)
        CtlBarraMto.aceDuplicar.Visible = False
        CtlBarraMto.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        ' Page 1 is the detail page, where the new record is typed.
        Me.NavigationMAIN.SelectedPageIndex = 1
        CtlBarraMto.aceDuplicar.Visible = False
        EnciendeBotonesBarra(False)

        txtWeddingPlanner.Focus()
        ' The non-blank rule is switched on and checked at once, so the empty name field is
        ' flagged as soon as adding starts.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
    End Sub
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub
    Private Sub Editar()
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        EnciendeBotonesBarra(True)
        CtlBarraMto.aceDuplicar.Visible = False

        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        ' The code is locked while editing because it is the key Modificar_Registro uses to find
        ' the row.
        txtCodigo.Enabled = False
    End Sub
    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub
    Private Sub Eliminar()
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then

            ' The change entry is written before deleting, while the code and name are still on
            ' screen.
            Dim sEv As String = "ELIMINADO" & vbCrLf & txtCodigo.EditValue & " " & txtWeddingPlanner.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "WEDDINGPLANNERS", txtCodigo.EditValue, sEv)

            objFunciones.Eliminar_Registro("WeddingPlanners", "numIdWPlanner", txtCodigo.EditValue, "'", "", "")
            objFunciones.BorrarPantalla(Me)

            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        Else

            ' On "No" the bar returns to viewing and the record stays displayed.
            CtlBarraMto.ControlModo("CONSULTAS")
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            txtWeddingPlanner.Focus()
        End If
    End Sub
    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub
    Private Sub Cancelar()
        ' Adding discards the unsaved entry, editing only returns the bar to viewing and leaves
        ' the fields as they are, and viewing clears the screen.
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

        ' Every path ends in search mode, with navigation and duplicate restored and the
        ' required-field rule switched off.
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        CtlBarraMto.aceDuplicar.Visible = True
        EnciendeBotonesBarra(False)

        ComprobarControlesObligados(True)
        CargarDatosVinculados()

        txtCodigo.Enabled = True
        txtWeddingPlanner.Focus()
    End Sub
    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub
    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg
        ' Duplicating needs a loaded record, since the copy starts from its field values.
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Wedding Planner para Duplicar", False, False, False, "", "")
            txtCodigo.Focus()
        Else

            nbModoBarra.Caption = "DUPLICAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False

            CtlBarraMto.aceDuplicar.Visible = False

            ' The bar switches to adding without clearing the screen, so the current record's data
            ' becomes the new record's data.
            CtlBarraMto.ControlModo("ALTAS")
            txtCodigo.EditValue = 0 ' Code assigned when validating
            txtCodigo.Focus()
        End If
    End Sub
    Private Sub Validar()
        ' A failed validation leaves the mode unchanged so the user can correct the fields.
        If objFunciones.ControlForm(DxValidationProvider1) Then Exit Sub

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' Changes are compared against the record loaded in obRegistros at position iPos
                ' before Modificar_Registro overwrites it.
                objControlcambios.ControlCambios(Me, "Editar", "WeddingPlanners", Me.obRegistros.dsDatos, Me.iPos, objFunciones.Usuario,
                                                    "WeddingPlanner", txtCodigo, False)

                objFunciones.Modificar_Registro(Me, "WeddingPlanners", "numIdWPlanner", txtCodigo.EditValue, "'")

            Case "ALTAS"
                ' A zero code gets a number from ContadorPorMaximo on numIdWPlanner. A typed code
                ' is kept; for example, if the user enters 15 and row 15 exists, the lookup below
                ' finds it and saving stops while still in adding mode.
                If txtCodigo.EditValue = 0 Then txtCodigo.EditValue = objFunciones.ContadorPorMaximo("WeddingPlanners", "numIdWPlanner")
                ' The lookup uses the key column named in txtCodigo.Tag; any returned data means
                ' the code is taken.
                Dim sDescDuplicar As struDatos = objFunciones.ConsultarRegistroNew("WeddingPlanners", txtCodigo.Tag, txtCodigo.EditValue, 0)
                If sDescDuplicar.dsDatos IsNot Nothing Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                End If

                Dim sEvento As String = "ALTA" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtWeddingPlanner.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "WeddingPlanners", CStr(txtCodigo.EditValue), sEvento)

                objFunciones.Crear_Registro(Me, "WeddingPlanners")

        End Select

        ' The photo is saved after the record in both modes, keyed by the final code.
        objFunciones.GuardarImagen("WeddingPlanners", "numIdWPlanner", "imgFoto", 0, picFoto.Image, txtCodigo.EditValue, "")

        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        CtlBarraMto.aceDuplicar.Visible = True
        txtCodigo.Enabled = True
        ComprobarControlesObligados(True)

        ' The saved record is reloaded so a later edit is compared against what was just stored.
        obRegistros = objFunciones.ConsultarRegistroNew("WeddingPlanners", txtCodigo.Tag, txtCodigo.EditValue, 0)
        NotificacionesBarra()
    End Sub
    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub
    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    'Eventos de la barra de menu de control
    Private Sub Imprimir()
        'Imprime una ficha
        objInformes.MuestraFormatos("WeddingPlanners", "WeddingPlanners", " WHERE numCodigo=" & txtCodigo.EditValue, False, "")
    End Sub
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("WeddingPlanners")
    End Sub

    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        ' Descending order with "<" moves to the next lower code; the record is loaded only when
        ' the move succeeds.
        Dim bMover As Boolean = objFunciones.MoverRegistrosBotones("WeddingPlanners", "numIdWPlanner", "DESC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bMover Then CargarDocumento()
    End Sub
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        ' Ascending order with ">" moves to the next higher code.
        Dim bMover As Boolean = objFunciones.MoverRegistrosBotones("WeddingPlanners", "numIdWPlanner", "ASC", txtCodigo, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bMover Then CargarDocumento()
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments are only offered for a loaded record.
        If txtCodigo.EditValue = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("WeddingPlanners", txtCodigo.EditValue, False)
    End Sub
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim fSeguimiento As New frmSeguimiento
        fSeguimiento.Text = "WeddingPlanners: " & txtCodigo.EditValue & " - " & txtWeddingPlanner.Text
        fSeguimiento.MostrarSeguimiento(txtCodigo.EditValue, "WeddingPlanners")
        ' The follow-up window is modal and is disposed as soon as it closes.
        fSeguimiento.ShowDialog()
        fSeguimiento.Dispose()
    End Sub

    ''' <summary>
    ''' False turns on automatic validation with a non-blank warning on the name field. True
    ''' switches to manual mode and clears any shown warning, so viewing and searching are not
    ''' blocked by it.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)

        Dim oCondicion As New ConditionValidationRule

        If Not bCancelar Then
            With oCondicion
                .ConditionOperator = ConditionOperator.IsNotBlank 'esta opcion debe controlar
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = ValidationMode.Auto

            DxValidationProvider1.SetValidationRule(txtWeddingPlanner, oCondicion)

        Else
            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtWeddingPlanner)

        End If
    End Sub
    Private Sub Incidencias()
        ' Incidents need a loaded record; with code zero nothing opens.
        If txtCodigo.EditValue = 0 Then Exit Sub

        objAuxiliares.MostrarIncidenciasDoc(txtCodigo.EditValue, "WeddingPlanners", "Incidencias del WeddingPlanners " & txtWeddingPlanner.Text, "", False)
    End Sub
End Class
