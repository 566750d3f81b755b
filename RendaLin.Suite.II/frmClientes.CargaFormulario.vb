' Customer maintenance form startup and navigation. The constructor puts the maintenance bar into
' viewing mode ("CONSULTAS"). Load fills the search grid, the lookups and the fixed combo lists.
' Activated and KeyDown then decide whether to open one customer record directly, using the shared
' sItemBuscarKeyDown value, the bar mode and NavigationMAIN's page index: page 0 is the search
' grid and page 1 the record. The bar's add, edit and delete clicks are blocked for users who have
' an assigned customer.
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Funciones.clsFunciones
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents lblInfoDoc As DevExpress.XtraEditors.LabelControl

    Dim lSql As String = ""
    Dim sTabla As String = ""

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' This runs after InitializeComponent because the bar must exist first. Activated and the
        ' Enter handling in KeyDown only load records while the bar is in this mode.
        CtlBarraMto.ModoBarra = "CONSULTAS"
    End Sub

    Private Sub frmClientes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Focus is set before the early exit, so activation with bNoActivatedForm set still
        ' returns the user to the search box.
        CtlBusquedas1.scBuscar.Focus()

        If bNoActivatedForm Then Exit Sub
        ' A user with an assigned customer gets that code preloaded, so activation opens that
        ' customer straight away.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then
            txtCodigo.EditValue = objConfiguracion.struConfiUsuarios.ClienteAsignado
        End If

        ' This is set after the assigned customer, so a pending search value takes precedence over
        ' ClienteAsignado. It is applied only while viewing, so a customer being added or edited
        ' keeps its own code.
        If CtlBarraMto.ModoBarra = "CONSULTAS" AndAlso sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = sItemBuscarKeyDown
        End If

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' CInt of an empty EditValue (Nothing) gives 0, which counts as no code. A nonzero
            ' code is remembered in sItemBuscarKeyDown, the record page is shown and the record is
            ' loaded.
            If CInt(txtCodigo.EditValue) <> 0 Then
                sItemBuscarKeyDown = CStr(txtCodigo.EditValue)
                NavigationMAIN.SelectedPageIndex = 1
                CargarDocumento()
            Else
                ' With no code but pending search text, the record is still loaded from that text.
                If sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                Else
                    ' With nothing to load, focus goes to the search box or the code field,
                    ' depending on which page is showing.
                    If NavigationMAIN.SelectedPageIndex = 0 Then
                        CtlBusquedas1.scBuscar.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If
            End If
        End If
    End Sub


    Private Sub frmClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled whenever ControlForm returns True for the form's validation
        ' provider.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)

    End Sub

    Private Sub frmClientes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the search grid page is shown.
        If NavigationMAIN.SelectedPageIndex = 0 Then Exit Sub

        ' Once a current customer is set, keys do nothing while the code field still shows that
        ' same customer. This includes the function keys.
        If nCodigoCliActual <> 0 Then
            If nCodigoCliActual = txtCodigo.EditValue Then Exit Sub
        End If

        Select Case e.KeyCode
            ' The mode test is folded into the case value. True converts to -1, so 13 And -1 gives
            ' 13 and Enter matches. In any other mode the value is 0, and Enter falls through.
            Case 13 And CtlBarraMto.ModoBarra = "CONSULTAS"
                ' The key-down processor leaves a filter string in sWhereDevuelto, and that string
                ' reloads the search grid.
                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "Clientes", nbModoBarra.Caption)
                CargarFicheroClientes(objProcesoKeyDownForm.sWhereDevuelto)

                Dim lRowCount As Integer = CtlBusquedas1.grdBuscarView.RowCount
                ' Exactly one match opens that customer at once, using numCdCliente from the
                ' focused row. Several matches show the search grid. Zero matches leave the page
                ' unchanged.
                If lRowCount = 1 Then
                    sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdCliente")

                    NavigationMAIN.SelectedPageIndex = 1
                    CargarDocumento()
                ElseIf lRowCount > 1 Then
                    NavigationMAIN.SelectedPageIndex = 0
                End If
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
            Case Keys.F12
        End Select
    End Sub


    Private Sub frmClientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If

        objFunciones.InicializaForm(Me, "")

        ' An empty filter loads every customer before the search control is set up over the grid.
        CargarFicheroClientes("")

        CtlBusquedas1.lblInfoDoc.Text = "     FICHA CLIENTES"

        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)
        ' Saved column positions are applied only after the control is initialized for this form's
        ' name.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView)


        ' The article grid gets its own colouring handler and search box, separate from the
        ' customer search grid.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridArtiView, True)
        objBuscarGrid.InicializaControlBuscar(GridArti, GridArtiView, Me.Name, scBuscarArti, True)

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        CargarFormatosImpresion()

        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        ' Each entry begins with a two-digit month number. "00-Ninguno" is the first entry.
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")

        cboTipoFacturacion.Properties.Items.Add("Normal")
        cboTipoFacturacion.Properties.Items.Add("Diaria")
        cboTipoFacturacion.Properties.Items.Add("Semanal")
        cboTipoFacturacion.Properties.Items.Add("Quincenal")
        cboTipoFacturacion.Properties.Items.Add("Mensual")
        cboTipoFacturacion.Properties.Items.Add("Trimestral")
        cboTipoFacturacion.Properties.Items.Add("Semestral")
        cboTipoFacturacion.Properties.Items.Add("Anual")
        cboTipoFacturacion.Properties.Items.Add("Sin Facturación")

        ' The same "SeriesCli" source feeds five separate series lookups.
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePre, slueSeriePre, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePed, slueSeriePed, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieAlb, slueSerieAlb, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieFac, slueSerieFac, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieOR, slueSerieOR, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarTipos(slueViewTipoCli, slueTipoCli)
        objSlueGrid.CargarGrupos(slueViewGrupos, slueGrupos)
        objSlueGrid.CargarClasificacion(slueViewClasi, slueClasi)
        objSlueGrid.CargarRutas(slueViewRuta, slueRuta)
        objSlueGrid.CargarZonas(slueViewZona, slueZona)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, 1234567890, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, 1234567890, "Cliente", "BancosClientes")


        CtlDocumentosII1.pcPro.Visible = False
        CtlMovimientos1.pcPro.Visible = False
        CtlBarraMto.aceDuplicar.Text = "Duplicar Cliente"
        ' Disposing the previous and next buttons stops users limited to their own documents from
        ' stepping through other customers.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        ' A user with an assigned customer cannot add, edit or delete from the bar. These clicks
        ' are simply ignored.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Altas()
    End Sub
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Eliminar()
    End Sub

End Class
