' Runs the vehicle record form's lifecycle and its switch between consultation, add and edit
' modes. Load sets up the grids, search controls, vehicle type list and the Google Drive folder,
' and leaves the maintenance bar in CONSULTAS mode. Activation then uses sItemBuscarKeyDown and
' txtIdCV to decide whether to load a record or just place the focus. Function keys and the
' maintenance bar's click events call the same Altas, Editar and Eliminar routines. Those routines
' share the bar mode, the nbModoBarra caption and colour, and the page indexes of NavigationMAIN
' and NavigationUtilidades.
Imports Funciones.clsFunciones

Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueDocPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueVtoPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scRevisiones As DevExpress.XtraEditors.SearchControl
    Public WithEvents scVtos As DevExpress.XtraEditors.SearchControl
    Public WithEvents scDocu As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit

    Dim lSql As String = ""
    Dim sTabla As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmOperarios_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Only the Enter key (character 13) acts here, and only when the general configuration's
        ' Mayusculas flag is True; the whole form is then passed to ConverMinusMayus.
        If e.KeyChar = Convert.ToChar(13) Then
            If objConfiguracion.struConfiGeneral.Mayusculas = True Then objFunciones.ConverMinusMayus(Me)
        End If
    End Sub
    '******************************************************************************************

    Private Sub frmControlVehiculos_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' While bNoActivatedForm is set, activation does nothing at all.
        If bNoActivatedForm Then Exit Sub
        ' A pending search value is copied into txtIdCV before the mode check, so the picked item
        ' becomes the current id.
        If sItemBuscarKeyDown <> "" Then txtIdCV.EditValue = sItemBuscarKeyDown

        'Acaba de seleccionar un elemento de la barra de buscar
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' A nonzero id means a record was chosen. It is stored back as the pending search
            ' value, page 1 of NavigationMAIN is shown, and the record is loaded.
            If CInt(txtIdCV.EditValue) <> 0 Then   'Viene de Barra de búsqueda con Id de Cliente
                sItemBuscarKeyDown = txtIdCV.EditValue
                NavigationMAIN.SelectedPageIndex = 1
                CargarDocumento()
            Else
                'Hay un valor previo de búsqueda
                If sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                Else
                    ' With no id and no pending search, the focus goes to the search box on page
                    ' 0, or to the id field on any other page.
                    If NavigationMAIN.SelectedPageIndex = 0 Then
                        CtlBusquedas1.scBuscar.Focus()
                    Else
                        txtIdCV.Focus()
                    End If
                End If
            End If
        End If
    End Sub
    '******************************************************************************************

    Private Sub frmControlVehiculoss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        'Necesario si queremos origen de datos diferente de rejilla actual
        clsColorearRejilla = New clsEventosBANDEDGRID(grdRevisionesView, True)
        ' Both constructions go into the same clsColorearRejilla field, so after this line it
        ' holds the instance built for GridVtosProView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridVtosProView, True)

        'Dejamos el color blanco en las opciones que estan a la izquierda, los botones que funcionan como label
        nbModoBarra.Appearance.ForeColor = Color.White
        nbRevisiones.Appearance.ForeColor = Color.White
        nbRevisiones.Appearance.BackColor = Color.LimeGreen

        '---------------------------------------------------------------------------------------
        'CARGAMOS LA LAYOU DEL GRID
        CargarVehiculos("")

        ' The vehicle type combo gets its five fixed entries in code, in this order.
        cboTipoCV.Properties.Items.Add("Furgoneta")
        cboTipoCV.Properties.Items.Add("Camión")
        cboTipoCV.Properties.Items.Add("Remolque")
        cboTipoCV.Properties.Items.Add("Tractora")
        cboTipoCV.Properties.Items.Add("Turismo")

        '---------------------------------------------------------------------------------------
        'Definimos el literal de cabecera del formulario
        CtlBusquedas1.lblInfoDoc.Text = "     FICHA VEHÍCULOS"

        '---------------------------------------------------------------------------------------
        'Inicializaciones 
        '---------------------------------------------------------------------------------------
        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Name, CtlBusquedas1.scBuscar, True)

        'Documentos
        objBuscarGrid.InicializaControlBuscar(grdDocumentos, grdDocumentosView, Name, scDocu, False)

        'Vencimientos
        objBuscarGrid.InicializaControlBuscar(GridVtosPro, GridVtosProView, Name, scVtos, False)

        'Revisiones
        objBuscarGrid.InicializaControlBuscar(grdRevisiones, grdRevisionesView, Name, scRevisiones, False)

        ' The saved column layout is applied to the main search grid after its search control has
        ' been initialised.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView)

        'Inicializamos a modo consulta
        CtlBarraMto.ModoBarra = "CONSULTAS"

        'Modificamos el mensaje de duplicar
        CtlBarraMto.aceDuplicar.Text = "Duplicar Vehículo"

        '-------------------------------------------------------------------------------------
        Revisiones()

        '---------------------------------------------------------------------------------------
        'Creamos la ruta de Vehiculos si no existe en Google Drive
        If objConfiguracion.struConfiUsuarios.bGoogleDrive Then

            ' Reads the stored Drive folder id as text from ConfiguracionGeneral, looked up by Id
            ' 1.
            sIdGoogleDriveVehiculos = objFunciones.Vinculo("ConfiguracionGeneral", "sIdGoogleDriveVehiculos", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

            ' A stored id means the folder is entered directly. An empty one means the folder is
            ' created, entered and then written back. This order matters because sIdCarpeta is
            ' read only after CreateFolder, and single quotes are doubled for the SQL literal.
            If sIdGoogleDriveVehiculos <> "" Then
                'Ruta Inicial
                CtlGoogleDrive1.EnterFolder(sIdGoogleDriveVehiculos, False)
            Else
                CtlGoogleDrive1.CreateFolder(objFunciones.CaracterNoValido("VEHICULOS EMPRESA"))
                CtlGoogleDrive1.EnterFolder(CtlGoogleDrive1.sIdCarpeta, False)
                objFunciones.ExecuteSql("UPDATE ConfiguracionGeneral SET sIdGoogleDriveVehiculos='" & Replace(CtlGoogleDrive1.sIdCarpeta, "'", "''") & "'")
                sIdGoogleDriveVehiculos = CtlGoogleDrive1.sIdCarpeta
            End If
        Else
            ' Without the user's Google Drive setting, the Drive item is hidden and no folder is
            ' read or created.
            nbGoogleDrive.Visible = False
        End If

        '-------------------------------------------------------------------------------------------
        'Necesario si queremos ordenar columnas usando el array de ordenación
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDocumentosView, True)

    End Sub
    '******************************************************************************************

    Private Sub frmControlVehiculos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F2 to F6, F9 and F10 run the same routines as the maintenance bar; any other key is
        ' ignored here.
        Select Case e.KeyCode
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
                Me.Informes()
        End Select
    End Sub
    '******************************************************************************************

    Private Sub frmControlVehiculoss_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled whenever ControlForm returns True for the validation provider.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub
    '******************************************************************************************

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    ''' <summary>
    ''' Clears the screen first, so the new record starts empty. It then sets ALTAS mode and hides
    ''' record navigation and duplication. It shows the detail page and runs validation so required
    ''' fields are flagged at once. Finally it refreshes Revisiones for the blank record.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)

        NavigationUtilidades.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.Appearance.BackColor = Color.Red

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False

        NavigationMAIN.SelectedPageIndex = 1

        ' False is passed here, while Editar passes True.
        EnciendeBotonesBarra(False)

        ComprobarControlesObligados(False)

        DxValidationProvider1.Validate()

        Revisiones()

    End Sub

    '******************************************************************************************
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    ''' <summary>
    ''' Follows the same sequence as Altas but keeps the loaded values. It does not clear the screen
    ''' or refresh Revisiones.
    ''' </summary>
    Private Sub Editar()
        CtlBarraMto.ControlModo("EDITAR")

        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.Appearance.BackColor = Color.Red


        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        'Permitimos Edición
        EnciendeBotonesBarra(True)

        CtlBarraMto.aceDuplicar.Visible = False

        NavigationUtilidades.SelectedPageIndex = 0

        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

        ' The id and plate stay locked during editing so the record's key fields cannot change;
        ' Altas leaves them enabled.
        txtIdCV.Enabled = False
        txtMatriculaCV.Enabled = False
    End Sub
    '******************************************************************************************

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        ' Same routine that F4 runs.
        Eliminar()
    End Sub

End Class
