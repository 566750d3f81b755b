' Reorders the lines of the customer order details grid by drag and drop and handles the form's
' side buttons and navigation elements. A drop passes through MoveRow, which picks Arriba or
' Abajo; these repeat single-step swaps of the OrderFieldName value (LineaArriba, LineaAbajo) on
' the focused row, then renumber. The DragDrop handler then rewrites the order field from the
' visible positions. The button handlers check the toolbar mode (CtlBarraMtoGestion1.ModoBarra or
' nbModoBarra.Caption), the closed flag and line state before editing. After each check they
' reload lookup editors through objSlueGrid or open child forms.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views
Imports Auxiliares
Imports Funciones
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Cabecera Mantenimientos "
    ''' <summary>
    ''' Runs only while bMoverLineasActivado is set. e.X/e.Y are screen coordinates, so they are
    ''' converted to grid client coordinates before hit testing.
    ''' </summary>
    Private Sub GridDetalles_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragOver
        If Not bMoverLineasActivado Then Return
        Dim grid As GridControl = CType(sender, GridControl)
        Dim pt As Point = New Point(e.X, e.Y)
        pt = grid.PointToClient(pt)

        Dim view As GridView = TryCast(grid.GetViewAt(pt), GridView)
        If view Is Nothing Then Return

        Dim info As GridHitInfo = view.CalcHitInfo(pt)
        ' Over the empty area below the last row, the drop target becomes DataRowCount, one past
        ' the last data row, so a drop there points after the end.
        If info.HitTest = GridHitTest.EmptyRow Then
            Me.DropTargetRowHandle = view.DataRowCount
        Else
            Me.DropTargetRowHandle = info.RowHandle
        End If
        ' The auto-scroll helper is called unless the target is a real row (handle >= 0) and the
        ' drag data carries a string.
        If Me.DropTargetRowHandle >= 0 AndAlso e.Data.GetDataPresent(GetType(System.String)) Then
        Else
            autoScrollHelper.ScrollIfNeeded()
        End If

        ' Move is offered only when the drag data holds a BandedGridHitInfo and the cursor is over
        ' a row other than the dragged one. Any other case shows the no-drop cursor.
        e.Effect = DragDropEffects.None
        Dim hi As BandedGridHitInfo = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        If hi IsNot Nothing Then
            If info.InRow AndAlso info.RowHandle <> hi.RowHandle Then
                e.Effect = DragDropEffects.Move
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the dragged row from the BandedGridHitInfo in the drag data and the target row from
    ''' the drop point. After moving, it rewrites OrderFieldName for every visible row as its
    ''' position plus one (rows 0,1,2 get 1,2,3), between BeginSort and EndSort.
    ''' </summary>
    Private Sub GridDetalles_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles GridDetalles.DragDrop
        If Not bMoverLineasActivado Then Return

        Dim grid As GridControl = TryCast(sender, GridControl)
        Dim view As BandedGridView = TryCast(grid.MainView, BandedGridView)

        Dim hi As BandedGridHitInfo = TryCast(e.Data.GetData(GetType(BandedGridHitInfo)), BandedGridHitInfo)
        Dim targetHitInfo As BandedGridHitInfo = view.CalcHitInfo(grid.PointToClient(New Point(e.X, e.Y)))

        Dim sourceRow As Integer = hi.RowHandle
        Dim targetRow As Integer = targetHitInfo.RowHandle
        Me.MoveRow(sourceRow, targetRow)

        GridDetallesView.BeginSort()

        For row As Integer = 0 To GridDetallesView.RowCount - 1
            Dim oDataRow As DataRow = GridDetallesView.GetDataRow(row)
            oDataRow.Item(OrderFieldName) = row + 1
        Next row

        GridDetallesView.RefreshData()
        GridDetallesView.EndSort()
    End Sub

    ''' <summary>
    ''' The setter invalidates GridDetallesView, so each change of target during DragOver repaints
    ''' the grid.
    ''' </summary>
    Private Property DropTargetRowHandle() As Integer
        Get
            Return dropTargetRowHandle_Renamed
        End Get
        Set(ByVal value As Integer)
            dropTargetRowHandle_Renamed = value
            GridDetallesView.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Receives the upper position first and the lower one second. MoveRow passes Arriba(targetRow,
    ''' sourceRow), so this sourceRow is the drop target. Example: drag from 5 to 2 gives Arriba(2,
    ''' 5) and nIntercambios = 5 - 2 = 3. That means three LineaArriba swaps, then renumbering, and
    ''' focus ends on row 2.
    ''' </summary>
    Private Sub Arriba(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim nIntercambios As Integer = targetRow - sourceRow

        For i As Integer = 1 To nIntercambios Step +1
            LineaArriba()
        Next

        RenumerarLineas(True)

        GridDetallesView.FocusedRowHandle = sourceRow
    End Sub
    ''' <summary>
    ''' Receives the target first and the source second. Example: drag from 2 to 5 gives Abajo(5, 2)
    ''' and nIntercambios = 5 - 2 - 1 = 2. That means two LineaAbajo swaps, then renumbering, and
    ''' focus ends on row 4.
    ''' </summary>
    Private Sub Abajo(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim nIntercambios As Integer = sourceRow - targetRow - 1

        For i As Integer = 1 To nIntercambios Step +1
            LineaAbajo()
        Next

        RenumerarLineas(True)

        GridDetallesView.FocusedRowHandle = sourceRow - 1
    End Sub
    ''' <summary>
    ''' Moves the focused row up one place by swapping its OrderFieldName value with the row above.
    ''' Focus then follows it, so repeated calls keep carrying the same line upward.
    ''' </summary>
    Private Sub LineaArriba()
        Dim grid As GridView = GridDetallesView
        Dim bandName As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then
            Return
        End If
        ' The grid control gets focus first, so the focused-row changes below apply to it.
        grid.GridControl.Focus()

        Dim currentRow As Integer = grid.FocusedRowHandle
        ' A focused handle of 0 is the first row and negative handles are not data rows. In both
        ' cases nothing is swapped, so extra loop calls in Arriba do nothing.
        If currentRow <= 0 Then
            Return
        End If

        Dim prevDataRow As DataRow = grid.GetDataRow(currentRow)
        Dim nextDataRow As DataRow = grid.GetDataRow(currentRow - 1)

        Dim bandValue1 As Object = prevDataRow(bandName)
        Dim bandValue2 As Object = nextDataRow(bandName)

        prevDataRow(bandName) = bandValue2
        nextDataRow(bandName) = bandValue1

        grid.FocusedRowHandle = currentRow - 1
        ' Focus is re-applied, then TopRowIndex is put back to the value read just before, so the
        ' re-assignment does not move the first visible row.
        Dim irHandle As Integer = GridDetallesView.TopRowIndex
        Dim rowIndex As Integer = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = rowIndex
        GridDetallesView.TopRowIndex = irHandle
    End Sub
    ''' <summary>
    ''' Mirror of LineaArriba. It swaps the focused row's OrderFieldName value with the row below
    ''' and moves focus down one.
    ''' </summary>
    Private Sub LineaAbajo()
        Dim grid As GridView = GridDetallesView
        Dim bandName As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then
            Return
        End If
        grid.GridControl.Focus()

        Dim currentRow As Integer = grid.FocusedRowHandle
        ' Stops on the last data row (DataRowCount - 1), since there is no row below to swap with.
        If currentRow >= grid.DataRowCount - 1 Then
            Return
        End If

        Dim prevDataRow As DataRow = grid.GetDataRow(currentRow)
        Dim nextDataRow As DataRow = grid.GetDataRow(currentRow + 1)

        Dim bandValue1 As Object = prevDataRow(bandName)
        Dim bandValue2 As Object = nextDataRow(bandName)

        prevDataRow(bandName) = bandValue2
        nextDataRow(bandName) = bandValue1

        grid.FocusedRowHandle = currentRow + 1
        Dim irHandle As Integer = GridDetallesView.TopRowIndex
        Dim rowIndex As Integer = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = rowIndex
        GridDetallesView.TopRowIndex = irHandle
    End Sub
    ''' <summary>
    ''' Equal positions do nothing. A smaller source means the line moves down (Abajo), a larger one
    ''' means it moves up (Arriba). Both are called with target and source swapped relative to their
    ''' parameter names.
    ''' </summary>
    Private Sub MoveRow(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        If sourceRow = targetRow Then
            Return
        End If
        If sourceRow < targetRow Then
            Me.Abajo(targetRow, sourceRow)
        End If
        If sourceRow > targetRow Then
            Me.Arriba(targetRow, sourceRow)
        End If
    End Sub

    ''' <summary>
    ''' Needs a numeric customer code other than 0; an empty code is read as "" and gives 0. In
    ''' CONSULTAS mode it only shows a message. Otherwise it opens the address maintenance filtered
    ''' by numIdCliente, reloads the address lookup and rebuilds the address summary.
    ''' </summary>
    Private Sub btnDomicilios_Click(sender As Object, e As EventArgs) Handles btnDomicilios.Click

        Dim drDirCli As Object

        If Val(If(Me.txtCodigo.EditValue, "").ToString()) = 0 Then
            Exit Sub
        End If
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
        Else
            Dim Titulo As String = "DOMICILIOS CLIENTES"

            CargarDomicilios("DomEnvioClien", "numIdDomEnvio", Me.slueDomiEnvio.EditValue, Titulo, "Domicilio del Cliente", "El", Me.txtCodigo.EditValue, Me.slueNombre.Text, " WHERE numIdCliente=" & CInt(Me.txtCodigo.EditValue), "numIdCliente", Me)

            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, Me.txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

            ' The row is looked up by the lookup's current key after the reload. If that key is no
            ' longer in the list, the summary is cleared.
            drDirCli = Me.slueDomiEnvio.Properties.GetRowByKeyValue(Me.slueDomiEnvio.EditValue)

            If drDirCli Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The summary joins columns 1, 3, 4, 5 and 6 of the address row with three spaces,
                ' each through QuitarNulo. Column 2 is skipped.
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(drDirCli, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(CType(drDirCli, DataRowView).Row.ItemArray(3))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(CType(drDirCli, DataRowView).Row.ItemArray(4))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(CType(drDirCli, DataRowView).Row.ItemArray(5))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objFunciones.QuitarNulo(CType(drDirCli, DataRowView).Row.ItemArray(6))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as btnDomicilios_Click, for the customer's banks. The filter is numCPRTA, and the
    ''' summary joins columns 1 and 2 of the selected bank row.
    ''' </summary>
    Private Sub btnBanco_Click(sender As Object, e As EventArgs) Handles btnBanco.Click

        Dim drBancoCli As Object

        If CInt(Me.txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
        Else
            Dim Titulo As String = "BANCOS CLIENTES"

            CargarBancos("BancosClientes", "numId", Me.slueIdBanco.EditValue, Titulo, "Bancos del Cliente", "El", Me.txtCodigo.EditValue, Me.slueNombre.Text, " WHERE numCPRTA=" & CInt(Me.txtCodigo.EditValue), Me)
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, Me.txtCodigo.EditValue, "Cliente", "BancosClientes")

            drBancoCli = Me.slueIdBanco.Properties.GetRowByKeyValue(Me.slueIdBanco.EditValue)

            If drBancoCli Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(drBancoCli, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & objFunciones.QuitarNulo(CType(drBancoCli, DataRowView).Row.ItemArray(2))
            End If
        End If
    End Sub
    ''' <summary>
    ''' An empty caption means no web address was loaded for the customer. Otherwise the caption
    ''' text is passed to CargarWeb.
    ''' </summary>
    Private Sub nbWeb_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbWeb.ElementClick
        If Me.nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Cliente", False, False, False, "", "")
            Exit Sub
        End If
        objSuite.CargarWeb(Me.nbWeb.Caption)
    End Sub
    ''' <summary>
    ''' Allowed only in CONSULTAS mode, on an open order, with no line having numServidas above 0.
    ''' The presupuesto check runs only after the user confirms.
    ''' </summary>
    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnCambiarSerie.ElementClick
        Dim fila As Integer

        If Me.nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If
        If Me.chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Pedido Cerrado", False, False, False, "", "")
            Exit Sub
        End If
        With Me.GridDetallesView
            For fila = 0 To .RowCount Step +1
                If CInt(.GetRowCellValue(fila, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Pedido con Cantidades Albaranadas.", False, False, False, "", "")
                    Exit Sub
                End If
            Next
        End With
        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Pedido?", False, True, False, "", "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        With Me.GridDetallesView
            For fila = 0 To .RowCount Step +1
                If CInt(.GetRowCellValue(fila, "nIdConPreCliente")) <> 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie un Pedido creado a partir de un Presupuesto", False, False, False, "", "")
                    Exit Sub
                End If
            Next
        End With


        ' Editar is called before the mode is switched to CAMBIO SERIE. Invoicing is then hidden
        ' and only the series lookup is enabled and opened.
        Editar()

        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        Me.nbModoBarra.Caption = "CAMBIO SERIE"
        Me.cmdFacturarDoc.Visible = False
        Me.slueSerie.Enabled = True


        ' The series list is filtered by bolAlquiler to match the order's rental checkbox, so a
        ' rental order can only move to a rental series.
        If Me.chkAlquiler.Checked Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        Me.slueSerie.ShowPopup()
    End Sub
    ''' <summary>
    ''' Same guards as the series change, plus a block on orders linked to a CRM event (txtIdEvento
    ''' not 0). Here the presupuesto check runs before the numServidas check.
    ''' </summary>
    Private Sub nbCambioEmpresa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCambioEmpresa.ElementClick
        Dim fila As Integer

        If Me.nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If
        If Me.chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Pedido Cerrado", False, False, False, "", "")
            Exit Sub
        End If
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Cliente un Pedido Vinculado a un C.R.M.", False, False, False, "Debe de Hacer el Cambio desde el propio C.R.M.", "")
            Exit Sub
        End If
        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Pedido?", False, True, False, "", "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        With Me.GridDetallesView
            For fila = 0 To .RowCount Step +1
                If CInt(.GetRowCellValue(fila, "nIdConPreCliente")) <> 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie un Pedido creado a partir de un Presupuesto", False, False, False, "", "")
                    Exit Sub
                End If
            Next
        End With


        With Me.GridDetallesView
            For fila = 0 To .RowCount Step +1
                If CInt(.GetRowCellValue(fila, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Albaranadas.", False, False, False, "", "")
                    Exit Sub
                End If
            Next
        End With

        ' The current customer name is saved in sCambiosAntiguos before Editar. bNoCambiar is read
        ' right after Editar; when set, it is cleared and the change stops here.
        sCambiosAntiguos = Me.slueNombre.Text
        Editar()


        If bNoCambiar Then
            bNoCambiar = False
            Exit Sub
        End If
        ' The toolbar mode becomes CAMBIO CODIGO while the caption reads CAMBIO EMPRESA.
        ' nbCliPro_ElementClick accepts CAMBIO CODIGO for reloading the customer list. Save is
        ' hidden and the customer lookup is opened.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        Me.nbModoBarra.Caption = "CAMBIO EMPRESA"
        Me.CtlBarraMtoGestion1.aceGuardar.Visible = False

        Me.cmdFacturarDoc.Visible = False
        Me.slueNombre.Enabled = True
        Me.slueNombre.ShowPopup()


    End Sub
    ''' <summary>
    ''' In CONSULTAS mode it only shows a message. Otherwise special prices are recalculated before
    ''' the VAT, in that order.
    ''' </summary>
    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el I.V.A. debe estar en MODO Consultas", False, False, False, "", "")
        Else
            CalcularPreciosEspeciales()
            CalcularIva()
        End If
    End Sub
    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
    End Sub
    ''' <summary>
    ''' Opens the reference groups form for the whole document of table ConPedClientes. It uses row
    ''' 0 and line id 0, with the document number matched on strNumPedido. CargaGrupos runs before
    ''' the modal dialog.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(sender As System.Object, e As System.EventArgs) Handles cmdGruposDoc.Click
        Dim frm As frmGruposRefDocu = New frmGruposRefDocu()
        frm.frmQueLLama = Me
        frm.sTabla = "ConPedClientes"
        frm.nRow = 0
        frm.sNumDoc = txtNumeroDoc.Text
        frm.sNomCampo = "strNumPedido"
        frm.nIdLinea = 0
        frm.sIdLinea = "nIdConPedCliente"
        frm.CargaGrupos()
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Passes True to ControlFechas, while the date TextChanged handlers below pass False.
    ''' </summary>
    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub
    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub
    ''' <summary>
    ''' Builds the EAN load order for the document before opening its form. If cboOrdenCarga is
    ''' empty, it is defaulted from the user setting OCIgualarAlPedido.
    ''' </summary>
    Private Sub nbLaser_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbLaser.ElementClick
        Dim frm As frmOrdenCargaEANSalida

        objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc.Text)

        frm = New frmOrdenCargaEANSalida
        frm.txtNumPedido.Text = txtNumeroDoc.Text
        If Me.cboOrdenCarga.Text = "" Then
            If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido = True Then
                Me.cboOrdenCarga.Text = "Igualar al Pedido"
            Else
                Me.cboOrdenCarga.Text = "Independiente"
            End If
        End If
        ' With Igualar al Pedido, updating the order is forced on and its checkbox hidden, so the
        ' user cannot turn it off.
        If cboOrdenCarga.Text = "Igualar al Pedido" Then
            frm.chkActuPedido.Checked = True
            frm.chkActuPedido.Visible = False
            frm.bHabilitarActuPedido = True
        End If
        frm.ShowDialog()
        ' sItemBuscarKeyDown holds the document number only while notifications, details and
        ' totals are reloaded after the dialog closes, then it is cleared.
        clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
        NotificacionesBarra()
        MostrarDetalles()
        MostrarTotales()
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    ''' <summary>
    ''' Opens the generic auxiliary form on FormasPago modally, then reloads the payment method
    ''' lookup so changes made there appear.
    ''' </summary>
    Private Sub btnFormaPago_Click(sender As Object, e As EventArgs) Handles btnFormaPago.Click
        Dim FrmHijo As frmAuxiliar = New frmAuxiliar

        FrmHijo.sTabla = "FormasPago"
        FrmHijo.ShowDialog()

        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

    End Sub
    ''' <summary>
    ''' Both transporter lookups are reloaded from the same source.
    ''' </summary>
    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
    End Sub
    Private Sub btnRepre_Click(sender As Object, e As EventArgs) Handles btnRepre.Click
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
    End Sub

    ''' <summary>
    ''' Looks up the customer code in Clientes through Vinculo and stops on 0. Otherwise it passes
    ''' the code in sItemBuscarKeyDown and opens the customer form while the wait form is shown.
    ''' </summary>
    Private Sub cmdFicha_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFicha.ElementClick
        Dim Cliente As Long

        Cliente = objFunciones.Vinculo("Clientes", "numCdCliente", "numCdCliente", txtCodigo.EditValue, , , "")

        If Cliente = 0 Then Exit Sub

        AbrirFrmEspere()

        clsFunciones.sItemBuscarKeyDown = Cliente

        AbrirClientes(frmClientes, True)

        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Shows the customer form as an MDI child of frmPrincipal on its first page and starts a new
    ''' record with Altas.
    ''' </summary>
    Private Sub nbAltaCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAltaCliPro.ElementClick

        AbrirFrmEspere()
        frmClientes.MdiParent = frmPrincipal
        frmClientes.Show()
        frmClientes.Focus()

        frmClientes.NavigationMAIN.SelectedPageIndex = 0

        frmClientes.Altas()
        CerrarFrmEspere()
    End Sub
    Private Sub nbCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCliPro.ElementClick
        ' The customer list can be reloaded only in ALTAS or CAMBIO CODIGO mode, the latter being
        ' the mode set by the company change.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS", False, False, False, "", "")
        End If
    End Sub
    Private Sub cmdAddReferencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub
    ''' <summary>
    ''' Opens page 1 of the add-lines panel and swaps the show/hide buttons. It marks
    ''' nbInfoPendientes red, locks the warehouse lookup and puts the cursor on the reference field.
    ''' </summary>
    Private Sub cmdAddRef()
        nbInfoPendientes.Appearance.BackColor = Color.Red
        tnpAñadir.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
        PanelAltaArticulos()
        slueAlmacen.Enabled = False
        txtReferencia.Focus()
    End Sub
    ''' <summary>
    ''' Reverses cmdAddRef: back to page 0, panel hidden, show button visible again. It leaves
    ''' tnpAñadir visible.
    ''' </summary>
    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click
        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub
    ''' <summary>
    ''' The coefficients lookup is visible exactly while the checkbox is checked.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If Me.chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub
#End Region

End Class
