' Drives the maintenance screen for customer repair orders (SAT_Clientes): it loads lookup lists
' and the pending-orders grid, then moves between the CONSULTAS, ALTAS, EDITAR and ELIMINAR modes
' held by CtlBarraMto. Orders are found by a composed document number, either typed into txtNumero
' or pushed in through sItemBuscarKeyDown and txtNumeroDoc, and CargarDocumento fills the form.
' Editing and deleting first ask objBloqueos whether the order is locked, and each route that
' leaves a mode calls EliminaBloqueo for the current order. After a cancel or a delete, the form
' is cleared and its default series and year are put back.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports Funciones.clsFunciones

Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private lSql As String = ""
    ''' <summary>
    ''' Cells tracked by row handle and column object; CellExists searches this list.
    ''' </summary>
    Private modifiedCells As New List(Of GridCell)
    ''' <summary>
    ''' True when an entry has the same RowHandle and the very same GridColumn instance, compared by
    ''' reference, so an equal column from another view does not match.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As GridColumn) As Boolean
        Return modifiedCells.Where(Function(cell) cell.RowHandle = sourceRowIndex AndAlso cell.Column Is col).FirstOrDefault() IsNot Nothing
    End Function
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Focus goes to the search box first, even when the rest of the handler is skipped.
    ''' </summary>
    Private Sub frmSATclientes_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()
        ' When the shared flag bNoActivatedForm is set, the form is only focused and no document
        ' is reloaded.
        If bNoActivatedForm = True Then
            Exit Sub
        End If
        CtlBarraMto.aceUtilidades.Visible = False
        ' A document number left in sItemBuscarKeyDown by another form is copied into
        ' txtNumeroDoc, whose change handler splits it into series, year and number.
        If sItemBuscarKeyDown <> "" Then
            txtNumeroDoc.EditValue = sItemBuscarKeyDown
        End If
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' With a document number, the order is loaded and the detail page (index 1) is shown;
            ' with no number, focus goes to the search box on page 0 or to txtCodigo on the detail
            ' page.
            If txtNumeroDoc.EditValue <> "" Then
                sItemBuscarKeyDown = txtNumeroDoc.EditValue
                CargarDocumento()
                NavigationMAIN.SelectedPageIndex = 1
            Else
                If sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                Else
                    If NavigationMAIN.SelectedPageIndex = 0 Then
                        CtlBusquedas1.scBuscar.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing is cancelled whenever ControlForm returns True for the form's validation provider.
    ''' </summary>
    Private Sub frmSATclientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub
    ''' <summary>
    ''' Lookups are loaded before the pending-orders grid so that the grid and the editors can
    ''' resolve codes.
    ''' </summary>
    Private Sub frmSATclientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm = True Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If
        objFunciones.BorrarPantalla(Me)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarReferencias(slueRefView, slueRef, " WHERE bolGenerico=1 ")
        objBuscarGrid.InicializaControlBuscar(grdReparaciones, grdReparacionesView, Me.Name, scBuscar, True)
        ' slueSerie is loaded twice with the same arguments; slueSerieFac only lists series whose
        ' bolAlquiler is 0.
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarCliPro(slueViewProveedor, slueProveedor, "Proveedores", "numCdProveedor", True)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        objSlueGrid.CargarSeries("SeriesCli", slueSerieFacView, slueSerieFac, " WHERE bolAlquiler=0 ")
        ' The default invoice series is read from field strSerieOR of the ValoresPorDefecto row
        ' whose Id is 1.
        slueSerieFac.EditValue = objFunciones.Vinculo("ValoresPorDefecto", "strSerieOR", "Id", 1, 0, 1, "")
        ' Nuevos
        nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        CtlBarraMto.ModoBarra = "CONSULTAS"
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)
        dtFechaMuestra.EditValue = Now
        ' clsColorearRejilla attaches the colouring events to the repairs banded view.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReparacionesView, False)
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Realizado")
        cboEstado.Properties.Items.Add("Rechazado")
        cboEstado.Text = "Pendiente"
        ' The serial-number field is shown only when the general configuration enables UtilEan.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            lblNSerie.Visible = False
            txtNumSerie.Visible = False
        End If
        ' The search panel starts with the pending orders, matching the caption set on the next
        ' line.
        CargarOrdenesPendientes("Pendiente")
        CtlBusquedas1.lblInfoDoc.Text = "     ORDENES DE REPARACIÓN PENDIENTES"
        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)
    End Sub
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        ' Enter only searches in CONSULTAS mode; in other modes the number is just being typed.
        If CtlBarraMto.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            ' The series, year and number are combined into the same key format that
            ' txtNumeroDoc_EditValueChanged later splits apart.
            Dim sNumdoc As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            sItemBuscarKeyDown = sNumdoc
            CargarDocumento()
        End If
    End Sub
    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        ' An empty value is ignored, so clearing the screen does not reset the separate fields.
        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' The number is split by position: character 1 is the series, characters 2 to 5 are
            ' the year, and the last six are the order number.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            ' CInt drops leading zeros, so a final "000045" becomes 45; a non-numeric tail raises
            ' an exception here.
            txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc.Text, 6))
        End If
    End Sub
    ''' <summary>
    ''' Reports whether a row has a lot (strLote) value; an empty or Nothing lot gives False.
    ''' </summary>
    Private Function BloquearCeldaKit(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, row As Integer) As Boolean
        Dim bCelda As Boolean
        Try
            Dim sMarca As String = view.GetRowCellValue(row, "strLote")
            If sMarca <> "" Then
                bCelda = True
            Else
                bCelda = False
            End If
        Catch
            ' Any failure to read the cell, such as an invalid row handle, is treated as "no lot".
            bCelda = False
        End Try
        Return bCelda
    End Function
#Region "Botonera"
    ''' <summary>
    ''' Each toolbar event only forwards to the mode method of the same purpose.
    ''' </summary>
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub
    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub
    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub
    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub
    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub
#End Region
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        ' The follow-up dialog is modal, so NotificacionesBarra refreshes the bar only after the
        ' dialog has closed and been disposed.
        Dim frm As New frmSeguimiento
        frm.Text = "Orden de Reparación Nº: " & txtNumeroDoc.Text
        frm.MostrarSeguimiento(txtNumeroDoc.Text, "SAT Clientes")
        frm.ShowDialog()
        frm.Dispose()
        NotificacionesBarra()
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("Ordenes de Reparación SAT Clientes")
    End Sub

    Private Sub Imprimir()

        ' The default printer is switched to the user's configured document printer before any
        ' format is shown.
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strRestoDocu)

        objInformes.struDatosEnvioEmail.sNumDoc = txtNumeroDoc.Text
        objInformes.struDatosEnvioEmail.sTablaDoc = "SAT_Clientes"

        ' Single quotes in the document number are doubled so that the number stays a valid SQL
        ' literal in the filter.
        objInformes.MuestraFormatos("SAT Clientes", "SAT Clientes", " WHERE SAT_Clientes.strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "' ", False, "")
    End Sub

#Region "Mantenimiento"
    Friend Sub Altas()
        ' The form is cleared first; series "A", number 0 and the defaults are then applied on
        ' top.
        objFunciones.BorrarPantalla(Me)
        slueSerie.Text = "A"
        txtNumero.EditValue = 0
        AsignarValoresDefecto()
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False
        EnciendeBotones(True)
        EnciendeBotonesBarra(False)
        dtFecha.EditValue = Now
        ' Running validation straight away marks the required fields that are still empty.
        DxValidationProvider1.Validate()
        txtNumSerie.Enabled = True
        cboEstado.Enabled = True
        cboEstado.Text = "Pendiente"
        ' The repair history grid is reloaded for the current serial number and customer, through
        ' the same query that Cancelar uses.
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & CodigoClienteSql())
        ComprobarControlesObligados(False)
        CtlBarraMto.aceImprimir.Visible = False
        ' The invoice and material tabs are hidden while a new order is being created.
        TabFactura.PageVisible = False
        TabMaterial.PageVisible = False
        cmdNuevoCliente.Visible = True
        NavigationMAIN.SelectedPageIndex = 1
        ' The customer popup opens so that entry starts with choosing the customer.
        slueNombre.ShowPopup()
    End Sub
    Private Sub EnciendeBotones(ByVal bEncendido As Boolean)

    End Sub
    Private Sub Editar()
        ' The record is read again from the database instead of reusing the values on screen.
        obRegistros = objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, 1)
        cboEstado.Enabled = True
        If obRegistros.dsDatos IsNot Nothing Then
            ' iPos is the index of the found row in the returned table; CargarDatosNew uses it to
            ' fill the controls.
            iPos = obRegistros.dsDatos.Tables("SAT_Clientes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "SAT_Clientes", obRegistros.dsDatos, iPos)
            ' If another user holds the order, the form stays in its current mode and only shows
            ' who holds the lock.
            Dim Bloqueado As Boolean = objBloqueos.BloqueoDeRegistro("SAT_Clientes", txtNumeroDoc.Text)
            If Bloqueado = True Then
                objMsgBoxVoz.Show("Orden Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
            Else
                CtlBarraMto.ControlModo("EDITAR")
                nbModoBarra.Caption = "EDICIÓN"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                EnciendeBotones(True)
                EnciendeBotonesBarra(True)
                cmdRegAnterior.Visible = False
                cmdRegSiguiente.Visible = False
                CtlBarraMto.aceDuplicar.Visible = False
                DxValidationProvider1.Validate()
                BloquearDesbloquear(True)
                ' The serial number cannot change while an existing order is edited.
                txtNumSerie.Enabled = False
            End If
        End If
    End Sub
    Private Sub Cancelar()
        ' ALTAS discards the new order, EDITAR refuses to cancel so that changes must be validated
        ' with F6, and CONSULTAS releases the lock before leaving.
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                objMsgBoxVoz.Show("El Documento se encuentra en MODO " & CtlBarraMto.ModoBarra & vbNewLine &
                    "No se puede Cancelar. Pulse F6 para Validar.", False, False, False, "", "")
                Exit Sub
            Case "CONSULTAS"
                objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMto.ControlModo("CANCELAR")
        End Select
        ' This runs before BorrarPantalla, so the history query still sees the serial number and
        ' customer on screen.
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & CodigoClienteSql())
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceImprimir.Visible = False
        CtlBarraMto.aceDuplicar.Visible = True
        EnciendeBotones(False)
        EnciendeBotonesBarra(False)
        ComprobarControlesObligados(True)
        ' The lock is released again before clearing, while txtNumeroDoc still holds the order
        ' number.
        objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        objFunciones.BorrarPantalla(Me)
        BloquearDesbloquear(False)
        txtAño.EditValue = Year(Now)
        slueSerie.EditValue = "A"
        cmdNuevoCliente.Visible = False
        txtNumero.EditValue = 0
    End Sub
    Private Sub Eliminar()
        ' Orders whose status is "Realizado" are never deleted.
        If cboEstado.Text = "Realizado" Then
            objMsgBoxVoz.Show("Esta Orden de Reparación está realizada y no se puede Eliminar", False, False, False, "", "")
        Else
            Dim Bloqueado As Boolean = objBloqueos.BloqueoDeRegistro("SAT_Clientes", txtNumeroDoc.Text)
            If Bloqueado = True Then
                objMsgBoxVoz.Show("Orden Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
            Else

                CtlBarraMto.ControlModo("ELIMINAR")
                nbModoBarra.Caption = "ELIMINAR"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Red

                ' The mode changes to ELIMINAR before the user is asked to confirm; a "No" answer
                ' returns to CONSULTAS.
                If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
                    Dim cIncidencia As String = "SAT ClientesNº: " + txtNumeroDoc.Text + " ELIMINADO" &
                                      vbNewLine & "COPOSICIÓN:" & vbNewLine &
                                      "SAT Clientes"
                    ' The incident is logged before deletion while the document number is still
                    ' available.
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ORDENSATCLIENTES", txtNumeroDoc.Text, cIncidencia)
                    ' The order is deleted by strNumOrdenCli, and the quote character passed in
                    ' marks the key as text.
                    objFunciones.Eliminar_Registro("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, "'", "", "")
                    objFunciones.BorrarPantalla(Me)
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)
                    CtlBarraMto.ControlModo("CANCELAR")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    EnciendeBotones(False)
                    EnciendeBotonesBarra(False)
                    CargarOrdenesPendientes("Pendiente")
                Else
                    ' On refusal, the screen is unlocked, the record lock is released and the
                    ' pending list is reloaded.
                    BloquearDesbloquear(False)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                    CargarOrdenesPendientes("Pendiente")
                End If
            End If
        End If
    End Sub
#End Region
End Class
