' Sets up and refreshes the CRM events form. On Load it reads flags and percentages from the
' ConfiguracionGeneral row with Id 1, fills the lookup editors and combos, attaches
' clsEventosBANDEDGRID to the grid views and fills the groups grid for the user's starting stage.
' Activated then does one of two things: while bPrimeraCarga is True it repeats that full load,
' otherwise it refreshes according to the NavigationMAIN page shown. CargarEventoDesdeFuera copies
' the open event into CtlInfoEvento1 when page 2 is shown. The methods share nIdEvento, nIdEtapa
' and bPrimeraCarga.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtPax As DevExpress.XtraEditors.TextEdit
    Private WithEvents grdEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents grdEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Public WithEvents txtImportePropuesto As DevExpress.XtraEditors.TextEdit

    Dim bCanceloCambio As Boolean = False

    ''' <summary>
    ''' Load sets this to False once it finishes. Because it is Friend, other code in the assembly
    ''' can set it back to True, and the next activation then rebuilds the stage bar and groups grid
    ''' instead of refreshing the open event.
    ''' </summary>
    Friend bPrimeraCarga As Boolean = True

    Dim UnreadTextColor As Color = Color.FromArgb(248, 124, 50)
    Dim Eventos As New List(Of cEventos)
    Dim UltimosEventos As New List(Of cUltimosEventos)

    Public Sub New()
        InitializeComponent()
        ' This is subscribed after InitializeComponent because grdEventosView only exists once
        ' that call has created it.
        AddHandler grdEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize
    End Sub

#Region "Eventos Formulario"
    Private Sub frmCRM_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The form is made scrollable only when the user's configuration asks for it.
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm = True Then objFunciones.ScrollForm(Me, 840, 1880, Me.XtraScrollableControl1)

        objFunciones.InicializaForm(Me, "")

        ' Vinculo reads column bUsarEspacio from ConfiguracionGeneral where Id is 1, passing the
        ' key as an integer and returning a boolean. When it is True, the free-text place box is
        ' locked.
        Dim bUsarEspacio As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_bln, "")
        If bUsarEspacio = True Then
            txtLugar.Enabled = False
        End If

        Dim bNoBodas As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bNoBodas", "Id", 1, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_bln, "")
        ' With weddings enabled, the wedding panel is shown, the event notes memo is hidden and
        ' the annotations memo shrinks to 67 pixels high.
        If bNoBodas = True Then
            PanelBodas.Visible = False
        Else
            PanelBodas.Visible = True
            memObservacionesEvento.Visible = False
            MemAnotaciones.Height = 67
        End If

        CalcularFechaProxContacto()


        grdGruposView.BorderStyle = BorderStyles.NoBorder
        grdGruposView.OptionsView.ShowVerticalLines = DefaultBoolean.False

        grdGrupos.EmbeddedNavigator.Visible = True

        txtPorComision.EditValue = 0

        objSlueGrid.CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", True)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)

        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        objSlueGrid.CargarWeddingPlannerCustom(slueWPView, slueWP)

        ' The stage lookup has no clear button, so it can't be emptied from the editor.
        slueGrupos.Properties.ShowClearButton = False
        slueGruposView.OptionsView.EnableAppearanceEvenRow = False
        slueGruposView.OptionsView.EnableAppearanceOddRow = False

        'Inicializamos el control de "buscar" de la rejilla de grupos y lo enlazamos a la clase de buscar

        objBuscarGrid.InicializaControlBuscar(grdGrupos, grdGruposView, MyBase.Name, ctlBuscar, True)

        'Inicializamos el combo de Tipo Documental
        Me.cboTipoDoc.Properties.Items.Add("Presupuesto")
        Me.cboTipoDoc.Properties.Items.Add("Pedido")
        Me.cboTipoDoc.Properties.Items.Add("Albarán")
        Me.cboTipoDoc.Properties.Items.Add("Factura")
        Me.cboTipoDoc.Properties.Items.Add("Presupuesto Proveedor")
        Me.cboTipoDoc.Properties.Items.Add("Pedido Proveedor")
        Me.cboTipoDoc.Properties.Items.Add("Albarán Proveedor")
        Me.cboTipoDoc.Properties.Items.Add("Factura Proveedor")
        Me.cboTipoDoc.Properties.Items.Add("Compras Compartidas")
        Me.cboTipoDoc.Properties.Items.Add("Facturas Otros Clientes")
        Me.cboTipoDoc.Properties.Items.Add("Presupuestos Otros Clientes")
        ' Index 0 selects "Presupuesto". Indexes follow the insertion order above, so adding or
        ' moving an item shifts them.
        Me.cboTipoDoc.SelectedIndex = 0


        'Inicializamos el combo de Tipo Documental
        Me.cboOpcionesDocCompras.Properties.Items.Add("Presupuesto Proveedor")
        Me.cboOpcionesDocCompras.Properties.Items.Add("Pedido Proveedor")
        Me.cboOpcionesDocCompras.Properties.Items.Add("Albarán Proveedor")
        Me.cboOpcionesDocCompras.Properties.Items.Add("Factura Proveedor")
        ' Index 3 selects "Factura Proveedor", the fourth item added.
        Me.cboOpcionesDocCompras.SelectedIndex = 3

        'Creamos los botones del combo
        Me.cboAcciones.Properties.Items.Add("EMITIR FACTURA")
        Me.cboAcciones.Properties.Items.Add("PAGAR EN OFICINA")
        Me.cboAcciones.Properties.Items.Add("MATERIAL CEDIDO")

        ' Each banded view of grdDocumentos gets a clsEventosBANDEDGRID with False here and again
        ' with True further down. The field clsColorearRejilla keeps only the last instance
        ' created.
        For Each dr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdDocumentos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(dr, False)
        Next
        For Each dr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdGrupos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(dr, True)
        Next

        clsColorearRejilla = New clsEventosBANDEDGRID(GridGastosView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridPagosView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridGastosView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAuxiliarView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridConversacionesView, False)

        For Each dr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdDocumentos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(dr, True)
        Next

        ' Users barred from seeing prices lose the profit and pending-collection labels and the
        ' expense summary tab.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            lblInfoBeneficio.Visible = False
            lblInfoPendCobro.Visible = False
            TabPageResumenGastos.PageVisible = False
        End If

        ' The four nPorBeneCrm percentages come from the same configuration row and are read as
        ' integers.
        nPorBeneCrm1 = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm1", "Id", 1, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_int, "")
        nPorBeneCrm2 = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm2", "Id", 1, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_int, "")
        nPorBeneCrm3 = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm3", "Id", 1, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_int, "")
        nPorBeneCrm4 = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm4", "Id", 1, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_int, "")

        ' Google Drive connects at "root" only when the user has it enabled; otherwise its tab is
        ' hidden.
        If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
            CtlGoogleDrive1.ConectarDrive("root")
        Else
            TabPageGoogleDrive.PageVisible = False

        End If

        'Llenamos la rejilla Eventos
        LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
        ' The grid was just filtered by appending the starting stage to the SQL condition.
        ' nIdEtapa records that same stage for the rest of the form.
        nIdEtapa = objConfiguracion.struConfiUsuarios.nEtpaInicioCRM

        nbTodos.Visible = True

        ' This is cleared before the load finishes so that the Activated event fired after Load
        ' takes the refresh branch. There, with nIdEvento still 0, it exits at once instead of
        ' loading everything a second time.
        bPrimeraCarga = False

        CtlBarraCrm1.CrearHtmlControl()

        CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)

        CargarUltimoEvento()
        ComprobarAvisos()
        CrearDependencia()

        'Metemos seleccion simple
        EditarRejilla(True)

        ' The stage colour label is pinned to a fixed spot, at 356 from the left and 8 from the
        ' top.
        Me.lblColorEtapa.Top = 8
        Me.lblColorEtapa.Left = 356

        Me.ctlBuscar.Focus()
    End Sub

    Private Sub frmCRM_II_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' This global flag suppresses all activation handling, including the focus change.
        If bNoActivatedForm = True Then Exit Sub

        ' This flag only moves focus to the search box; the rest of the handler still runs.
        If bNoHacerFormActivated = True Then
            ctlBuscar.Focus()
        End If

        'Compruebo que coge bien los cambios en los avisos
        '--------------------------------------------------
        If bPrimeraCarga = True Then

            ' This branch repeats Load's stage bar, grid and notice steps for a form flagged for a
            ' full reload.
            CtlBarraCrm1.CrearHtmlControl()

            CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)

            ' This one-shot flag switches to page 1 and resets itself. DoEvents lets the page
            ' change process before the grid is reloaded.
            If bMoverFrame = True Then
                NavigationMAIN.SelectedPageIndex = 1
                bMoverFrame = False
                Application.DoEvents()
            End If


            CrearDependencia()

            'Llenamos la rejilla Eventos
            LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)

            nbTodos.Visible = True

            ' The starting tile is selected again after the grid has been refilled.
            CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)

            bPrimeraCarga = False
            CargarUltimoEvento()
            ComprobarAvisos()

            ctlBuscar.Focus()

        Else
            ' With no event open, the form has nothing to refresh.
            If Me.nIdEvento = 0 Then Exit Sub

            ' Page 0 is the list view. Attachments and bar notifications are reloaded and the grid
            ' is refreshed.
            If bPrimeraCarga = False And NavigationMAIN.SelectedPageIndex = 0 Then
                Adjuntar(False)
                NotificacionesBarra()
                RefrescaGrid()


                ctlBuscar.Focus()

            Else
                ' Page 1 shows the event detail, which is reloaded behind the wait form.
                If bPrimeraCarga = False And NavigationMAIN.SelectedPageIndex = 1 Then

                    AbrirFrmEspere()

                    CargaEvento(True, False)                     'Utilizo el parámetro etapa True, liar rejillas propuesta y documentos

                    Adjuntar(False)
                    NotificacionesBarra()

                    cmdInfoVincular.Visible = True


                    ' The stage lookup is reset to the event's stored IdEtapa from CRM_Eventos,
                    ' but only when a nonzero confirmed stage is configured.
                    If Me.nIdEvento <> 0 And objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM <> 0 Then
                        slueGrupos.EditValue = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", Me.nIdEvento, Funciones.NumTipoDato.p_int, Funciones.NumTipoDato.p_int, "")
                    End If

                    CerrarFrmEspere()


                    ctlBuscar.Focus()

                End If

                ' On page 2, operator assignment is reinitialised only when the info control's
                ' inner frame is on its page 1.
                If bPrimeraCarga = False And NavigationMAIN.SelectedPageIndex = 2 Then
                    If CtlInfoEvento1.NavigationFrameMain.SelectedPageIndex = 1 Then
                        CtlInfoEvento1.CtlAsignarOperarios1.Inicializar(True)
                    End If

                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' This pushes the form's current event into CtlInfoEvento1 when page 2 is visible; bar
    ''' notifications refresh on any page. It is named for loading an event from outside, but no
    ''' caller appears here.
    ''' </summary>
    Sub CargarEventoDesdeFuera()

        If NavigationMAIN.SelectedPageIndex = 2 Then
            CtlInfoEvento1.nIdEvento = nIdEvento
            CtlInfoEvento1.sNombreEvento = txtNombre.Text
            CtlInfoEvento1.lblEvento.Text = txtNombre.Text
            CtlInfoEvento1.dtFechaFin.EditValue = dtFechaFin.EditValue
            CtlInfoEvento1.dtFecha.EditValue = dtFecha.EditValue

            ' Notes and address are filled only when empty, so text already in the info control is
            ' kept.
            If CtlInfoEvento1.memObservacionesEvento.Text = "" Then
                CtlInfoEvento1.memObservacionesEvento.Text = memObservacionesEvento.Text
            End If
            If CtlInfoEvento1.memDireccion.Text = "" Then
                CtlInfoEvento1.memDireccion.Text = txtLugar.Text
            End If


            CtlInfoEvento1.InicializarControl()
            ' Project id and the date range are handed to the operator control before Inicializar,
            ' which runs only when its page is shown.
            If CtlInfoEvento1.NavigationFrameMain.SelectedPageIndex = 1 Then
                CtlInfoEvento1.CtlAsignarOperarios1.nIdProyecto = CType(CtlInfoEvento1.txtIdProyecto.EditValue, Integer)
                CtlInfoEvento1.CtlAsignarOperarios1.FechaIni = dtFecha.EditValue
                CtlInfoEvento1.CtlAsignarOperarios1.FechaFin = dtFechaFin.EditValue
                CtlInfoEvento1.CtlAsignarOperarios1.Inicializar(True)
            End If
        End If

        NotificacionesBarra()

    End Sub


#End Region

End Class
