' Runs the article maintenance form's setup and its switching between query, add, edit, delete and
' cancel modes. Load fills the lookup editors, the units list, the tariff labels and the search
' grid. Each mode method is reached from a toolbar event or a function key. It sets
' CtlBarraMtoArticulos1 through ControlModo, updates the nbModoBarra caption and colour, and shows
' or hides navigation and buttons. Cancelar reads ModoBarra to decide whether the screen is
' cleared. Editar stops when objBloqueos reports the reference locked, and Cancelar calls
' EliminaBloqueo for the current reference.
Imports Funciones

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtStockReal As DevExpress.XtraEditors.TextEdit

    Dim lSql As String = ""
    Dim sTabla As String = ""
    Dim sRuta1 As String = ""
    Dim nCoef1 As Long = 100

    Public Sub New()
        InitializeComponent()
        ' The toolbar starts in CONSULTAS mode because Cancelar and the Enter key case both read
        ' ModoBarra before any other mode is set.
        CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS"
    End Sub

    Private Sub frmArticulos_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The form is wrapped in XtraScrollableControl1 only when the user's configuration enables
        ' scrolling forms; the two sizes are passed as they stand.
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        objFunciones.InicializaForm(Me, "Articulos")

        ' The lookup lists must be loaded before Altas runs, because AsignaValoresDefecto assigns
        ' EditValue keys that each editor resolves against these lists.
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)
        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        ' The search grid on frmBusquedaArti is set up with this form's Name first, and only then
        ' is its saved column layout applied.
        objBuscarGrid.InicializaControlBuscar(frmBusquedaArti.grdBuscar, frmBusquedaArti.grdBuscarView, Me.Name, frmBusquedaArti.scBuscar, True)
        objBuscarGrid.CargaConfiguracionPosicionColGrid(frmBusquedaArti.grdBuscar, frmBusquedaArti.grdBuscarView)

        'Unidades Medida
        UnidadesMedida()

        'Control Tarifas
        lblT0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1)
        lblT1.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1)
        lblT2.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1)
        lblT3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1)
        lblT4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1)
        ' Each label reads its text from the ConfiguracionGeneral row with Id 1. An empty result
        ' falls back to a fixed name, so a blank strDescriT2 shows "Tarifa 2".
        If lblT0.Text = "" Then lblT0.Text = "Tarifa 0"
        If lblT1.Text = "" Then lblT1.Text = "Tarifa 1"
        If lblT2.Text = "" Then lblT2.Text = "Tarifa 2"
        If lblT3.Text = "" Then lblT3.Text = "Tarifa 3"
        If lblT4.Text = "" Then lblT4.Text = "Tarifa 4"

        ' Users configured not to see prices get the whole tariff panel hidden.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then PanelControlTarifas.Visible = False

        'Usar EAN128     '21/11/2015
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            ' With UtilEan off in the general configuration these seven controls are hidden;
            ' otherwise they keep their designer visibility.
            lblBloqOrdenCarga.Visible = False
            chkBloqOrdenCarga.Visible = False
            chkConsumibles.Visible = False
            chkConfirCantLaser.Visible = False
            chkRevision.Visible = False
            chkSubAlquiler.Visible = False
            chkNoPasarOrdenCarga.Visible = False
        End If

        'Ocultar paginas Menu Principal 
        TabNavigationGD.PageVisible = False
        frmBusquedaArti.PanelFamSubFam.Visible = True   '(Si estan ocultos en el diseñador o SUIMOD)
        frmBusquedaArti.cmdCargarLotes.Visible = True
        frmBusquedaArti.cmdOcultarImagen.Visible = True
        frmBusquedaArti.cmdRecargarRef.Visible = True
        frmBusquedaArti.chkInactivos.Visible = True
        frmBusquedaArti.chkCompraVenta.Visible = True

    End Sub

    ''' <summary>
    ''' Appends every strNombre from UndMedida to cboUndMedi without clearing it first, so a second
    ''' call would add the names again. An empty table leaves the combo empty. The local lSql hides
    ''' the field of the same name.
    ''' </summary>
    Private Sub UnidadesMedida()
        Dim lSql As String
        Dim tUND As DataTable
        Dim drFila As DataRow

        lSql = "SELECT strNombre FROM UndMedida"

        tUND = objFunciones.LlenarDataTable(lSql)
        With tUND
            If .Rows.Count > 0 Then
                For Each drFila In tUND.Rows
                    cboUndMedi.Properties.Items.Add(drFila.Item("strNombre"))
                Next
            End If
        End With


    End Sub

    ''' <summary>
    ''' Maps F2 to F10 onto the same mode methods the toolbar uses. The Enter case stores the typed
    ''' reference in the shared clsFunciones.sItemBuscarKeyDown before CargarDocumento runs.
    ''' </summary>
    Private Sub frmArticulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter And CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS"
                clsFunciones.sItemBuscarKeyDown = txtReferencia.Text
                CargarDocumento()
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
            Case Keys.F10
                Call Me.Informes()
        End Select
    End Sub

    ''' <summary>
    ''' Starts a new article. The screen is cleared first so the defaults assigned afterwards are
    ''' not wiped. Record navigation and duplicating are hidden, and the Familias popup opens so
    ''' entry begins with the family.
    ''' </summary>
    Public Sub Altas()

        'Borrar la Pantalla
        objFunciones.BorrarPantalla(Me)
        lblUltimaRef.Caption = ""
        lblUltimaRef.Visible = False

        'Controlar los Botones principales
        CtlBarraMtoArticulos1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        dtFechaAlta.EditValue = Now
        AsignaValoresDefecto()
        NavigationUtilidades.SelectedPageIndex = 4


        picImage.Image = picImage.Properties.InitialImage

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMtoArticulos1.aceDuplicar.Visible = False
        EnciendeBotones(True)
        EnciendeBotonesBarra(False)

        LlenarGrafico()

        ' Altas passes False and Cancelar passes True to this call, which switches the form's
        ' controls between its two states. The family editor and buttons are then enabled
        ' explicitly.
        objFunciones.BloquearDesbloquearTodo(Me, False)
        slueFamilias.Enabled = True
        btnFamilias.Enabled = True
        btnSubFamilias.Enabled = True
        slueFamilias.ShowPopup()

    End Sub

    ''' <summary>
    ''' Only the first row of ValoresPorDefecto is used; with no rows every editor keeps its cleared
    ''' value. Numeric keys pass through QuitarNuloN and text keys through QuitarNulo, so null
    ''' columns are replaced before assignment. Each editor is refreshed so its displayed text
    ''' follows the new key.
    ''' </summary>
    Private Sub AsignaValoresDefecto()
        Dim tValoresDefecto As DataTable
        Dim dFila As DataRow
        Dim lSql As String

        lSql = "SELECT * FROM ValoresPorDefecto"
        tValoresDefecto = objFunciones.LlenarDataTable(lSql)
        If tValoresDefecto.Rows.Count > 0 Then
            dFila = tValoresDefecto.Rows(0)
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dFila.Item("numTipoIvaA"))
            slueTipoIva.Refresh()
            slueAlmacen.EditValue = objFunciones.QuitarNuloN(dFila.Item("numAlmacenA"))
            slueAlmacen.Refresh()
            slueFamilias.EditValue = objFunciones.QuitarNulo(dFila.Item("strFamilias"))
            slueFamilias.Refresh()
            slueSubFamilias.EditValue = objFunciones.QuitarNulo(dFila.Item("strSubFamilias"))
            slueSubFamilias.Refresh()
            sluePartEstad.EditValue = objFunciones.QuitarNulo(dFila.Item("strPartEstad"))
            sluePartEstad.Refresh()
            slueProveedor.EditValue = objFunciones.QuitarNuloN(dFila.Item("numProveedor"))
            slueProveedor.Refresh()
            slueGrupoRef.EditValue = objFunciones.QuitarNulo(dFila.Item("strGrupoRef"))
            slueGrupoRef.Refresh()
            slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dFila.Item("strSubGrupoRef"))
            slueSubGrupoRef.Refresh()
            slueTipoCliente.EditValue = objFunciones.QuitarNuloN(dFila.Item("numTipoCliente"))
            slueTipoCliente.Refresh()
            cboUndMedi.Text = objFunciones.QuitarNulo(dFila.Item("strUniMed"))
        End If
    End Sub

    ''' <summary>
    ''' The toolbar click handlers route to the same methods as the function keys.
    ''' </summary>
    Private Sub CtlBarraMtoArticulos1_ClickAltas() Handles CtlBarraMtoArticulos1.ClickAltas

        Altas()

    End Sub

    ''' <summary>
    ''' Reloads the article by strReferencia and finds the row's index in the Articulos table so
    ''' CargarDatosNew can fill the form from it. The lock check comes after loading, so a refused
    ''' edit still shows current data but leaves the mode unchanged. When no dataset comes back,
    ''' nothing happens.
    ''' </summary>
    Private Sub Editar()

        Dim bBloqueo As Boolean

        obRegistros = objFunciones.ConsultarRegistroNew("Articulos", "strReferencia", txtReferencia.Text, 1)

        If Not obRegistros.dsDatos Is Nothing Then
            iPos = obRegistros.dsDatos.Tables("Articulos").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "Articulos", obRegistros.dsDatos, iPos)
            bBloqueo = objBloqueos.BloqueoDeRegistro("Articulos", txtReferencia.Text)
            If bBloqueo Then
                objMsgBoxVoz.Show("Referencia Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
                Exit Sub
            End If


            ' The reference stays disabled for the whole edit; Cancelar re-enables it.
            txtReferencia.Enabled = False

            CtlBarraMtoArticulos1.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red

            NavigationUtilidades.SelectedPageIndex = 4

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            CtlBarraMtoArticulos1.aceDuplicar.Visible = False
            EnciendeBotones(True)
            EnciendeBotonesBarra(True)
        End If
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickEditar() Handles CtlBarraMtoArticulos1.ClickEditar

        Editar()

    End Sub


    ''' <summary>
    ''' Movement checks run behind a wait form. Any movement refuses the deletion and offers the
    ''' InfoRefe.txt report from the user's PDF folder. Otherwise the bar shows ELIMINAR while the
    ''' user confirms. Answering no returns to CONSULTAS without deleting anything.
    ''' </summary>
    Private Sub Eliminar()

        Dim bEncontrado As Boolean
        Dim iRespuesta As MsgBoxResult

        AbrirFrmEspere()
        bEncontrado = objFunciones.ControlDeMovimientosRef(True, True, True, True, True, True, True, True, True, True, txtReferencia.Text, "", False)
        CerrarFrmEspere()

        If bEncontrado Then
            iRespuesta = objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Movimientos" & vbCrLf & "¿Desea Ver el Informe de Movimientos?", False, True, False, "", "")
            If iRespuesta = MsgBoxResult.Yes Then objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoRefe.txt")
        Else
            CtlBarraMtoArticulos1.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red

            iRespuesta = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            If iRespuesta = MsgBoxResult.Yes Then

                ' The incident is logged before deleting, while txtDescripcion still holds the
                ' article's description.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Articulos", txtReferencia.Text, "Articulo ELIMINADO" & vbCrLf & txtReferencia.Text & " " & txtDescripcion.Text)
                objFunciones.Eliminar_Registro("Articulos", "strReferencia", txtReferencia.Text, "'", "", "")

                ' Single quotes in the reference are doubled before being concatenated, so O'X is
                ' sent as O''X. Lot rows are deleted only for lot-managed articles; image and
                ' alias rows are always deleted.
                If chkLote.Checked Then objFunciones.ExecuteSql("DELETE FROM Lotes WHERE strLote='" & Replace(txtReferencia.Text, "'", "''") & "'")
                objFunciones.ExecuteSql("DELETE FROM ArticulosImagen WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                objFunciones.ExecuteSql("DELETE FROM AliasRef WHERE sReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")

                ' After deleting, the toolbar gets CANCELAR, but the caption and colour return to
                ' CONSULTAS.
                objFunciones.BorrarPantalla(Me)
                CtlBarraMtoArticulos1.ControlModo("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                EnciendeBotones(False)
                EnciendeBotonesBarra(False)
            Else

                CtlBarraMtoArticulos1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            End If
        End If
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickEliminar() Handles CtlBarraMtoArticulos1.ClickEliminar

        Eliminar()

    End Sub

    ''' <summary>
    ''' Returns the form to search mode from any mode. ALTAS and DUPLICAR also reset sRefAntigua and
    ''' clear the screen. EDITAR keeps the loaded data. CONSULTAS clears the screen. Every path then
    ''' restores navigation, resets the tab colours, reloads linked data, switches the controls and
    ''' focuses the search box.
    ''' </summary>
    Private Sub Cancelar()

        picImage.Image = picImage.Properties.InitialImage
        ' The lock is released before any BorrarPantalla call, while txtReferencia still holds the
        ' reference it was taken for.
        objBloqueos.EliminaBloqueo("Articulos", txtReferencia.Text, objFunciones.UsuarioNum)
        Select Case CtlBarraMtoArticulos1.ModoBarra
            Case "ALTAS", "DUPLICAR"
                sRefAntigua = ""
                CtlBarraMtoArticulos1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)

            Case "EDITAR"
                CtlBarraMtoArticulos1.ControlModo("CONSULTAS")

            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMtoArticulos1.ControlModo("CANCELAR")
        End Select
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMtoArticulos1.aceDuplicar.Visible = True
        txtReferencia.Enabled = True

        NavigationUtilidades.SelectedPageIndex = 4

        lblUltimaRef.Caption = ""
        lblUltimaRef.Visible = False

        EnciendeBotones(False)
        EnciendeBotonesBarra(False)

        nbMovimientos.Appearance.BackColor = Color.Transparent
        nbMovimientos.Appearance.ForeColor = Color.DimGray
        nbAlmacen.Appearance.BackColor = Color.Transparent
        nbAlmacen.Appearance.ForeColor = Color.DimGray

        CargarDatosVinculados()

        objFunciones.BloquearDesbloquearTodo(Me, True)

        frmBusquedaArti.scBuscar.Focus()

    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickCancelar() Handles CtlBarraMtoArticulos1.ClickCancelar

        Cancelar()

    End Sub

End Class
