' Drives a customer quotation form: a DevExpress banded grid of document lines plus header, totals
' and footer panels, whose behaviour depends on the mode string in CtlBarraMtoGestion1.ModoBarra
' ("CONSULTAS", "ALTAS" or "EDITAR"). Load shapes the form from user and general configuration and
' starts in "CONSULTAS". Activated then either opens the customer lookup for a new document or
' reloads the current document. Grid events store the focused row and column in shared fields,
' toggle contextual buttons, edit per-line description formatting and open dialogs for returns,
' reference groups and availability, while bNoCerrar and the mode govern closing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pairs with Activated: the search control is disabled whenever the form loses activation and
    ''' re-enabled only when it is activated again and bNoActivatedForm is false.
    ''' </summary>
    Private Sub frmPresupuestosClientes_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        scBuscarDetalles.Enabled = False
    End Sub
    Private Sub frmPresupuestosClientes_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' When bNoActivatedForm is set, activation changes nothing, so the search control stays
        ' disabled and no reload happens.
        If bNoActivatedForm Then Exit Sub
        scBuscarDetalles.Enabled = True 'REALMENTE SÓLO METEMOS EL FOCUS EN EL CONTROL DE BÚSQUEDA CUANDO HEMOS SELECCIONADO EL VALOR EN UN SELECTOR DE LISTA.

        ' An empty document number means no document is loaded. In "ALTAS" with no customer chosen
        ' yet, the customer list is loaded into the lookup and its popup is opened so a customer
        ' is picked first.
        If txtNumeroDoc.Text = "" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
                slueNombre.ShowPopup()
            End If
        Else
            ' Outside "CONSULTAS" the open document is being edited, so only its lines, totals and
            ' document button are refreshed. In "CONSULTAS" the whole document is reloaded, with
            ' its number passed to CargarDocumento through the shared sItemBuscarKeyDown value.
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                MostrarDetalles()
                MostrarTotales()
                ComprobarBotonDoc()
            Else
                If txtNumeroDoc.Text <> "" Then
                    Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                    CargarDocumento()
                End If
            End If
            NotificacionesBarra()
            txtNumero.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clears the active filter, the remembered filter list and the find text of the lines grid
    ''' once the form has closed.
    ''' </summary>
    Private Sub frmPresupuestosClientes_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        gridDetallesView.ActiveFilterString = ""
        gridDetallesView.MRUFilters.Clear()
        gridDetallesView.FindFilterText = ""
    End Sub
    ''' <summary>
    ''' While bNoCerrar is true every close request is cancelled here, and FormClosing below also
    ''' returns at once, so none of its mode-dependent handling runs.
    ''' </summary>
    Private Sub frmPresupuestosClientes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = bNoCerrar

    End Sub
    Private Sub frmPresupuestosClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If bNoCerrar Then Exit Sub

        ' In "CONSULTAS" nothing happens on close. A new document with no lines just calls
        ' Cancelar and closes. A new document with lines stays open if Cancelar returns True. An
        ' edited document with lines goes through Validar(False) and closes. Any other case, such
        ' as "EDITAR" with no lines, closes without a call.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then
                Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                Validar(False)
            Else
            End If
        Else

        End If
    End Sub

    '''NUEVOS CONTROLES PARA VISUALIZAR PRECIOS------------
    Dim nRefVistaPreco As String
    Dim nRowSeleccionado As Integer

    '''GESTION PAQUETES-------------------------------------
    Dim modifiedCells As New List(Of GridCell)
    Dim nIdGrupoPaquetes As Integer
    Dim bPrimeraVez As Boolean = False
    Dim dtDispo As DataTable = New DataTable

#Region "Gestión Documentos"

    ''' <summary>
    ''' Runs once, before Activated, and leaves the form in "CONSULTAS", so the first activation
    ''' takes the reload path for an existing number or does nothing when the number is empty.
    ''' </summary>
    Private Sub frmPresupuestosClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If
        ' InicializaForm and BorrarPantalla come before InicializaValoresForm, so default values
        ' are set on an emptied screen. The last-number label further down reads whatever year
        ' value that sequence leaves in txtAño.
        objFunciones.InicializaForm(Me, "")
        objFunciones.BorrarPantalla(Me)
        objBuscarGrid.InicializaControlBuscar(gridDetalles, gridDetallesView, MyBase.Name, scBuscarDetalles, True)

        InicializaValoresForm()
        bIntrRefPosicion = objFunciones.Vinculo("ConfiguracionUsuarios", "bIntrRefPosicion", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "")

        SeleccionMultiple = New clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True

        ' Each call builds a grid-event helper for a different view (lines, history and
        ' availability). The variable keeps only the last instance.
        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        ' With availability control off, the availability grid is hidden. With it on, its columns
        ' are built here.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then
            grdDisponibilidad.Visible = False
        End If

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            CrearColumnnasDisponibilidadReferencia()
        End If
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            cboOrdenCarga.Visible = False
            lblOrdenCarga.Visible = False
        End If

        ' Runs after the UtilEan check, so with this option the load-order selector is hidden and
        ' fixed to "Igualar al Pedido", whatever UtilEan says.
        If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
            cboOrdenCarga.Visible = False
            lblOrdenCarga.Visible = False
            cboOrdenCarga.Text = "Igualar al Pedido"
        End If


        ' The counter row is looked up by "PRESUPUESTOSVENTAS" followed by the year as integer
        ' text, so each year shows its own last number.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", "A", "NomTabla", "PRESUPUESTOSVENTAS" & CStr(CInt(txtAño.EditValue)), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

        cmdVerResumen.Visible = True
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        If (objConfiguracion.struConfiUsuarios.bNoVerPrecios) Then
            chkGastosGenerales.Visible = False
            chkCalculoAvanzado.Visible = False
        End If

        ' The IRPF percentage, amount and label are disposed, which removes them from the VAT
        ' summary for this form.
        Me.CtlResumenIva1.txtPorIrpf.Dispose()
        Me.CtlResumenIva1.txtImporteIrpf.Dispose()
        Me.CtlResumenIva1.lblIRPF.Dispose()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            nbFirma.Visible = True
            picVerFirma.Visible = True
        End If

        ' When a user may only see their own documents, the previous and next record buttons are
        ' disposed rather than hidden.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            Me.cmdRegAnterior.Dispose()
            Me.cmdRegSiguiente.dispose()
        End If

        'no mostramos la multiseleccion " nosotros la llamamos con ctrl + espacio
        Me.CtlBarraMtoGestion1.aceMultiseleccion.dispose()
    End Sub

#End Region

#Region "Gestión Filas Documento Grid"
    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown

        ' Delete does nothing on an empty grid or in "CONSULTAS". Once a new document has had all
        ' its lines removed, the nbCliPro button is shown again.
        If e.KeyCode = Keys.Delete Then
            If gridDetallesView.RowCount = 0 Then
                Exit Sub
            End If
            If (CtlBarraMtoGestion1.ModoBarra = "CONSULTAS") Then Exit Sub

            EliminarLineasSeleccionadas()

            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then
                nbCliPro.Visible = True 'BOTÓN ALBARAN
            End If

        End If
    End Sub
    Private Sub GridDetallesView_Click(sender As Object, e As EventArgs) Handles gridDetallesView.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        ' IsNothing is false for a database null, so only a focused row that yields no value at
        ' all hides the line actions.
        If IsNothing(gridDetallesView.GetFocusedRowCellValue("strReferencia")) Then
            CtlBarraMtoGestion1.aceAnularPend.visible() = False
            CtlBarraMtoGestion1.aceCopiarLineas.visible() = False
        Else
            CtlBarraMtoGestion1.aceAnularPend.visible() = True
            CtlBarraMtoGestion1.aceCopiarLineas.visible() = True
        End If


    End Sub

    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick
        Dim sCol As String
        ' The action depends on the column under the double click, not on the row.
        sCol = gridDetallesView.FocusedColumn.FieldName

        Select Case sCol
            ' Opens the returns dialog in any mode, then reloads the lines, since the dialog works
            ' directly on the PreClientes / ConPreClientes tables by document number.
            Case "imgDevAlq"

                Dim frm As New frmDevolArticulos
                frm.sNumAlbaran = txtNumeroDoc.Text
                frm.sTabla = "PreClientes"
                frm.sTablaCon = "ConPreClientes"
                frm.sIdLineaCon = "nIdConPreCliente"
                frm.sNombre = slueNombre.Text
                frm.nCodigo = txtCodigo.EditValue
                frm.bAlquiler = chkAlquiler.Checked
                frm.ShowDialog()
                frm.Dispose()
                MostrarDetalles()


            ' Reference groups can be edited only outside "CONSULTAS". The dialog gets the row
            ' handle, the line id from nIdConPreCliente and the table and field names it needs to
            ' write back.
            Case "imgGrupoRef"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    Dim frm As New frmGruposRefDocu
                    frm.nRow = gridDetallesView.FocusedRowHandle
                    frm.nIdLinea = gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConPreCliente")
                    frm.sIdLinea = "nIdConPreCliente"
                    frm.sTabla = "ConPreClientes"
                    frm.sNumDoc = txtNumeroDoc.Text
                    frm.sNomCampo = "strNumPresupuesto"
                    frm.frmQueLLama = Me
                    frm.CargaGrupos()
                    frm.ShowDialog()
                    frm.Dispose()
                End If
            Case "imgNoDisponibles"
                ' Lines whose reference is "." are skipped. The availability check runs only for
                ' rental documents and needs both start and end dates on the line, otherwise a
                ' message is shown.
                If gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia") = "." Then Exit Sub

                If chkAlquiler.Checked Then
                    If IsDate(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio")) = False Or IsDate(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin")) = False Then
                        objMsgBoxVoz.Show("La Línea no tiene Fechas para Consultar la Disponibilidad", False, False, False, "", "")
                        Exit Sub
                    End If
                    Dim frm As New frmDisponibilidadMultiAlmacen
                    frm.AnalizarDisponibilidadReferencia(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                    frm.ShowDialog()
                    frm.Dispose()

                End If
        End Select

    End Sub

#End Region
    ''' <summary>
    ''' eCol and eRow are shared fields other handlers read as the current cell. RowClick also
    ''' updates eRow.
    ''' </summary>
    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub
    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    Private Sub GridDetallesView_RowClick(sender As Object, e As RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle

        ' The base-amount discount button is shown only in editing modes. It is never hidden here,
        ' so it stays visible after later clicks.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdBaseImpDto.Visible = True
        End If
        nNumLineaDocumento = gridDetallesView.GetFocusedRowCellValue("nNumLineaDocumento")

    End Sub
#Region "Gestión Cálculo de Totales"
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        sColActiva = e.Column.FieldName

        ' Both colour pickers are reset to black and white on every cell click, so a
        ' non-description click never leaves the previous line's colours showing.
        ColorFuente.Color = Drawing.Color.Black
        ColorFondo.Color = Drawing.Color.White

        ' Clicking a description while editing switches the footer to its formatting page (index
        ' 2) and loads that line's style. A blank font becomes "Segoe UI" and a size of 0 becomes
        ' 8.
        If e.Column.FieldName = "strDescripcion" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            NavigationFramePie.SelectedPageIndex = 2
            nRow = e.RowHandle
            chkNegrita.Checked = View.GetRowCellValue(e.RowHandle, "bolNegrita")
            chkItalica.Checked = View.GetRowCellValue(e.RowHandle, "bolItalica")
            chkTachado.Checked = View.GetRowCellValue(e.RowHandle, "bolTachado")
            chkSubrayado.Checked = View.GetRowCellValue(e.RowHandle, "bolSubRayado")
            feFuenteLinea.Text = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            If feFuenteLinea.Text = "" Then
                feFuenteLinea.Text = "Segoe UI"
            End If
            seTamaño.EditValue = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))
            If CInt(seTamaño.EditValue) = 0 Then
                seTamaño.EditValue = 8
            End If

            Dim nColorFuente As Integer
            nColorFuente = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))
            ' A stored 0 means no colour. Passing it to FromArgb would give fully transparent
            ' black, so 0 maps to black text and a white background instead.
            If nColorFuente = 0 Then
                ColorFuente.Color = Drawing.Color.Black
            Else
                ColorFuente.Color = Drawing.Color.FromArgb(nColorFuente)
            End If

            Dim nColorfondo As Integer
            nColorfondo = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))
            If nColorfondo = 0 Then
                ColorFondo.Color = Drawing.Color.White
            Else
                ColorFondo.Color = Drawing.Color.FromArgb(nColorfondo)
            End If
        Else
            ' Any other column shows footer page 1 when special prices are in use, otherwise page
            ' 0.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If

        End If

        ' Example: quantity 5 with 3 served can be selected. Quantity 5 with 5 served shows the
        ' message and stays unselected.
        If e.Column.FieldName = "bolSeleccionLinea" Then
            If View.GetRowCellValue(e.RowHandle, "bolSeleccionLinea") = True Then
                View.SetRowCellValue(e.RowHandle, "bolSeleccionLinea", False)
            Else

                ' Quantity and served units are compared without rounding, so a line with any
                ' pending fraction can still be selected.
                ' Unselecting is always allowed, in any mode.
                If CDbl(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCantidad"))) <> CDbl(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numServidas"))) Then
                    View.SetRowCellValue(e.RowHandle, "bolSeleccionLinea", True)
                Else
                    objMsgBoxVoz.Show("Esta Referencia ya ha sido Facturada", False, False, False, "", "")

                End If

            End If
        End If

        ' The discounts button is shown only while the discount column is clicked outside
        ' "CONSULTAS", and any other click hides it.
        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False

        End If


    End Sub
#End Region

    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gridDetallesView.ShowingEditor
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Only with availability control on and a rental document are the start and end date cells
        ' checked. Cancelling ShowingEditor keeps the cell read-only for that attempt.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then ' y si es alquiler.
            If View.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(View, View.FocusedRowHandle) Then e.Cancel = True
            End If
            If View.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(View, View.FocusedRowHandle) Then e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the line already has units served, which locks its rental dates. Example:
    ''' numServidas 2 becomes "2", then 2 &gt; 0, so the cell is locked. A database null becomes "",
    ''' CDbl throws, and the Catch returns False. When the config or rental condition fails, the
    ''' function ends without Return and yields False.
    ''' </summary>
    Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            Try
                Dim check As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return CDbl(check) > 0
            Catch
                Return False
            End Try
        Else

        End If
    End Function


End Class
