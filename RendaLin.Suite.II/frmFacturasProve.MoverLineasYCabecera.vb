' Reorders the detail lines of a supplier invoice by drag and drop, and handles the header buttons
' that open related screens, reload lookups or put the invoice into a special edit mode. A drop
' resolves the dragged and target row handles and passes them to MoveRow. MoveRow picks Abajo or
' Arriba, which call LineaAbajo or LineaArriba once per step; each call swaps the order-column
' value of the focused row with its neighbour. The drop handler then rewrites that column as 1..n.
' Most header handlers check the bar mode text ("CONSULTAS" against edit modes) before acting, and
' several reload a lookup after a modal dialog closes.
Imports Microsoft.VisualBasic
Imports System.Math
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.ExpressApp.Model.NodeGenerators
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Model
Imports System.ComponentModel
Imports DevExpress.Utils.Drawing
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Imports Funciones
Imports Auxiliares


Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Mover lineas del Grid"

    ''' <summary>
    ''' Does nothing unless line moving has been switched on through bMoverLineasActivado.
    ''' </summary>
    Private Sub GridDetalles_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles GridDetalles.DragDrop

        If bMoverLineasActivado = False Then
            Exit Sub
        End If

        ' Obtenemos el control y la vista que originan el los eventos
        Dim control As DevExpress.XtraGrid.GridControl = TryCast(sender, DevExpress.XtraGrid.GridControl)
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(control.MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' The dragged row comes from hit info stored in the drag data. The drop row comes from a
        ' hit test at the cursor point, converted from screen to grid client coordinates.
        Dim dragData As DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)), DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo)
        Dim dropData As DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo = view.CalcHitInfo(control.PointToClient(New Point(e.X, e.Y)))
        Dim sourceRow As Integer = dragData.RowHandle
        ' A drop below the last row, or on any spot without a row, has InvalidRowHandle and is
        ' treated as a drop on the last data row. For example, with 6 rows the target is handle 5.
        Dim targetRow As Integer = If(dropData.RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle, view.DataRowCount - 1, dropData.RowHandle)

        MoveRow(sourceRow, targetRow)
        ' Sorting is held off while the loop runs so that rows do not re-sort between renumbering
        ' steps. The order column is then rewritten as handle + 1, giving 1, 2, 3… in the order
        ' now shown.
        GridDetallesView.BeginSort()

        For rowHandle As Integer = 0 To GridDetallesView.RowCount - 1
            Dim rowValue As DataRow = GridDetallesView.GetDataRow(rowHandle)
            rowValue(OrderFieldName) = rowHandle + 1
        Next
        GridDetallesView.RefreshData()

        GridDetallesView.EndSort()

    End Sub

    ''' <summary>
    ''' The value is kept in dropTargetRowHandle_Renamed.
    ''' </summary>
    Private Property DropTargetRowHandle() As Integer
        Get
            Return dropTargetRowHandle_Renamed
        End Get
        Set(ByVal value As Integer)
            dropTargetRowHandle_Renamed = value
            ' Every assignment invalidates the view so it repaints with the new value.
            CType(GridDetallesView, DevExpress.XtraGrid.Views.Base.BaseView).Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' sourceRow is the drop row and targetRow is the dragged row. Each LineaArriba call moves the
    ''' focused row one place up, so the dragged row must already be focused. Dragging handle 5 onto
    ''' handle 2 gives 3 calls, and focus ends on handle 2.
    ''' </summary>
    Private Sub Arriba(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        Dim count As Integer = targetRow - sourceRow
        For currentCount As Integer = 1 To count
            LineaArriba()
        Next currentCount
        ' After the swaps the lines are renumbered, and focus is set to the drop position where
        ' the moved row now sits.
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow
    End Sub

    Private Sub Abajo(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        ' Here sourceRow is the drop row and targetRow the dragged row, so the count is the gap.
        ' Example: 5 - 2 = 3 swaps.
        Dim count As Integer = sourceRow - targetRow
        For currentCount As Integer = 1 To count
            LineaAbajo()
        Next currentCount
        RenumerarLineas(True)
        GridDetallesView.FocusedRowHandle = sourceRow
    End Sub

    ''' <summary>
    ''' Moves the focused line up one place by swapping its order-column value with the row above.
    ''' Focus follows to the handle above, so repeated calls keep acting on the same moving line.
    ''' </summary>
    Private Sub LineaArriba()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridDetallesView
        Dim ordenColumn As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then
            Return
        End If
        'define focus
        view.GridControl.Focus()
        'move up
        Dim rowHandle As Integer = view.FocusedRowHandle
        ' Handle 0 has no row above it, and negative handles are not data rows, so both return
        ' without change.
        If rowHandle <= 0 Then
            Return
        End If
        Dim row1 As DataRow = view.GetDataRow(rowHandle)
        Dim row2 As DataRow = view.GetDataRow(rowHandle - 1)
        Dim temp As Object = row1(ordenColumn)
        Dim temp2 As Object = row2(ordenColumn)
        row1(ordenColumn) = temp2
        row2(ordenColumn) = temp
        view.FocusedRowHandle = rowHandle - 1
        ' The top visible index is read before focus is set again and restored afterwards, so the
        ' list does not scroll when focus changes.
        Dim MyIndex = GridDetallesView.TopRowIndex
        Dim MyPos = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = MyPos
        GridDetallesView.TopRowIndex = MyIndex

    End Sub

    ''' <summary>
    ''' Mirror of LineaArriba. It swaps the order-column value with the row below and moves focus
    ''' down one handle.
    ''' </summary>
    Private Sub LineaAbajo()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridDetallesView
        Dim ordenColumn As String = OrderFieldName
        If GridDetallesView.RowCount = 0 Then
            Return
        End If
        'define focus
        view.GridControl.Focus()
        'move down
        Dim rowHandle As Integer = view.FocusedRowHandle
        ' The last data row (DataRowCount - 1) has nothing below it, so it stays put.
        If rowHandle >= view.DataRowCount - 1 Then
            Return
        End If
        Dim row1 As DataRow = view.GetDataRow(rowHandle)
        Dim row2 As DataRow = view.GetDataRow(rowHandle + 1)
        Dim temp As Object = row1(ordenColumn)
        Dim temp2 As Object = row2(ordenColumn)
        row1(ordenColumn) = temp2
        row2(ordenColumn) = temp
        view.FocusedRowHandle = rowHandle + 1

        Dim MyIndex = GridDetallesView.TopRowIndex
        Dim MyPos = GridDetallesView.FocusedRowHandle
        GridDetallesView.FocusedRowHandle = MyPos
        GridDetallesView.TopRowIndex = MyIndex

    End Sub

    ''' <summary>
    ''' Equal handles mean the line was dropped on itself, so no swaps are made.
    ''' </summary>
    Private Sub MoveRow(ByVal sourceRow As Integer, ByVal targetRow As Integer)
        If sourceRow = targetRow Then
            Return
        End If
        ' Both helpers get the drop row first and the dragged row second. Dragging row 2 down onto
        ' row 5 makes 3 downward swaps, so it takes row 5's place. Dragging row 5 up onto row 2
        ' makes 3 upward swaps, so it takes row 2's place.
        If sourceRow < targetRow Then
            Abajo(targetRow, sourceRow)
        End If
        If sourceRow > targetRow Then
            Arriba(targetRow, sourceRow)
        End If

    End Sub


#End Region


#Region "DOMICILIOS, BANCOS, WEB, SERIES, FORMA PAGO, REF PROVE, ALTAS"



    ''' <summary>
    ''' Opens address maintenance for the current supplier, then refreshes the address lookup and
    ''' the summary text box. It needs a supplier code other than 0 and a mode other than CONSULTAS.
    ''' </summary>
    Private Sub btnDomicilios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDomicilios.Click

        Dim strCadena As String
        Dim Row As DataRowView
        Dim arr As DataRow

        If CInt(txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If
        strCadena = "DOMICILIOS PROVEEDORES"
        ' Passes the table, key column, currently selected address and a WHERE filter on
        ' numIdProve built from the supplier code. The dialog therefore lists only this supplier's
        ' addresses.
        CargarDomicilios("DomRecoProv", "numIdDomReco", CLng(slueDomiEnvio.EditValue), strCadena, "Domicilio del Proveedor", "El", CLng(txtCodigo.EditValue), slueNombre.Text, " WHERE numIdProve=" & CInt(txtCodigo.EditValue), "numIdProve", Me)

        ' The lookup is reloaded after the dialog closes, so addresses added there can be
        ' selected.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        ' If the selected key is not found after the reload, the summary is cleared. Otherwise the
        ' summary joins columns 1, 3, 4, 5 and 6 of the lookup row, separated by three spaces.
        Row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
        If Row Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            arr = Row.Row
            txtInfoDomicilio.Text = arr.ItemArray(1)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & arr.ItemArray(3)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & arr.ItemArray(4)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & arr.ItemArray(5)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & arr.ItemArray(6)
        End If

    End Sub

    ''' <summary>
    ''' Works like btnDomicilios_Click for banks. The filter is on numCPRTA, and the summary joins
    ''' columns 1 and 2 of the selected bank row.
    ''' </summary>
    Private Sub btnBanco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBanco.Click

        Dim Row As DataRowView
        Dim arr As DataRow
        Dim strCadena As String

        If CInt(txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
            Exit Sub
        End If
        strCadena = "BANCOS PROVEEDORES"
        CargarBancos("BancosProveedores", "numId", CLng(slueIdBanco.EditValue), strCadena, "Bancos del Proveedor", "El", CLng(txtCodigo.EditValue), slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Proveedor", "BancosProveedores")

        Row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If Row Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            arr = Row.Row
            txtInfoBanco.Text = arr.ItemArray(1)
            txtInfoBanco.Text = txtInfoBanco.Text & "   " & arr.ItemArray(2)
        End If


    End Sub

    ''' <summary>
    ''' Abre un explorador con la web indicada
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub nbWeb_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbWeb.ElementClick

        ' The caption of the nav element holds the web address, so an empty caption means the
        ' supplier has none.
        If nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Proveedor", False, False, False, "", "")
        Else
            objSuite.CargarWeb(nbWeb.Caption)
        End If

    End Sub


    ''' <summary>
    ''' Lets the user change the invoice series, but only in CONSULTAS mode, on an invoice that is
    ''' not posted, after a confirmation.
    ''' </summary>
    Private Sub btnCambiarSerie_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnCambiarSerie.ElementClick

        Dim n As Integer
        Dim r As Integer

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada", False, False, False, "", "")
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie esta Factura?", False, True, False, "", "") = MsgBoxResult.Yes Then

            ' Due dates are loaded first so the grid below can be checked. Any receipt with a
            ' number that is no longer pending (collected or remitted) blocks the change.
            VerVencimientos(False)
            n = CtlVencimientosII1.GridVtosViewT.RowCount
            For r = 0 To n
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(r, "strNumRecibo")) <> "" Then
                    If CtlVencimientosII1.GridVtosViewT.GetRowCellValue(r, "bolPendiente") = False Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura con Vencimentos Cobrados o Remesados", False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Next

            Dim n2 = GridDetallesView.RowCount
            ' A non-zero nIdConAlbProve on any line means the invoice was built from a delivery
            ' note, which also blocks the change.
            For r2 = 0 To n2
                If CInt(GridDetallesView.GetRowCellValue(r2, "nIdConAlbProve")) <> 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán", False, False, False, "", "")
                    Exit Sub
                End If
            Next

            ' Switches to edit, sets the "CAMBIO SERIE" mode, and opens the series lookup with
            ' only rental series or only non-rental series, following chkAlquiler.
            Editar()
            CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
            nbModoBarra.Caption = "CAMBIO SERIE"

            slueSerie.Enabled = True
            If chkAlquiler.Checked = True Then
                CargarSeries(" WHERE bolAlquiler=1 ")
            Else
                CargarSeries(" WHERE bolAlquiler=0 ")
            End If
            slueSerie.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Lets the user move the invoice to a different supplier. This is refused outside CONSULTAS
    ''' mode and when the invoice is linked to a CRM event.
    ''' </summary>
    Private Sub nbCambioEmpresa_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCambioEmpresa.ElementClick

        Dim r, r2, n, n2 As Integer

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Proveedor una Factura Vinculada a un C.R.M.", False, False, False, "Debe de Hacer el Cambio desde el C.R.M.", "")
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa esta Factura?", False, True, False, "", "") = MsgBoxResult.Yes Then
            n = GridDetallesView.RowCount
            ' Before the change is allowed, four checks must pass: no line comes from a delivery
            ' note, the invoice is not posted, no line has numServidas above 0, and every numbered
            ' receipt is still pending.
            For r = 0 To n
                If CInt(GridDetallesView.GetRowCellValue(r, "nIdConAlbProve")) <> 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán", False, False, False, "", "")
                    Exit Sub
                End If
            Next

            If chkContabilizada.Checked = True Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura Contabilizada", False, False, False, "", "")
                Exit Sub
            End If

            n2 = GridDetallesView.RowCount
            For r2 = 0 To n2
                If CInt(GridDetallesView.GetRowCellValue(r2, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Facturadas.", False, False, False, "", "")
                    Exit Sub
                End If
            Next

            VerVencimientos(False)
            n = CtlVencimientosII1.GridVtosViewT.RowCount
            For r = 0 To n
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(r, "strNumRecibo")) <> "" Then
                    If CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(r, "bolPendiente")) = False Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura con Vencimentos Cobrados o Remesados", False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Next

            ' The current supplier name is saved in sCambiosAntiguos before editing starts.
            sCambiosAntiguos = slueNombre.Text

            Editar()

            ' bNoCambiar is consumed here. When it is true it is cleared and the change stops
            ' before any mode switch.
            If bNoCambiar = True Then
                bNoCambiar = False
                Exit Sub
            End If

            ' The bar mode becomes "CAMBIO CODIGO" while the caption reads "CAMBIO EMPRESA".
            ' nbCliPro_ElementClick accepts "CAMBIO CODIGO" for reloading the supplier list. Save
            ' is hidden, and the name lookup is enabled and opened.
            CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")

            nbModoBarra.Caption = "CAMBIO EMPRESA"
            CtlBarraMtoGestion1.aceGuardar.Visible = False
            slueNombre.Enabled = True
            slueNombre.ShowPopup()
        End If


    End Sub

    ''' <summary>
    ''' Works only outside CONSULTAS mode. Special prices are recalculated before IVA.
    ''' </summary>
    Private Sub btnRecalcularIva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalcularIva.Click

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
    ''' Opens the document groups dialog for this invoice number against ConFacProveedores, at
    ''' header level (row and line id 0). The form is disposed once the modal dialog closes.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGruposDoc.Click

        Dim Form As frmGruposRefDocu

        Form = New frmGruposRefDocu
        Form.frmQueLLama = Me
        Form.sTabla = "ConFacProveedores"
        Form.nRow = 0
        Form.sNumDoc = txtNumeroDoc.Text
        Form.sNomCampo = "strNumFactura"
        Form.nIdLinea = 0
        Form.sIdLinea = "nIdConFacProve"
        Form.CargaGrupos()
        Form.ShowDialog()
        Form.Dispose()

    End Sub

    Private Sub btnActuFechas_Click(sender As System.Object, e As System.EventArgs) Handles btnActuFechas.Click
        ' The button passes True to ControlFechas, while the date TextChanged handlers pass False.
        ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick

        ' Opens the CRM for the event id linked to this invoice.
        AbrirCRM(CLng(txtIdEvento.EditValue))

    End Sub

    ''' <summary>
    ''' Opens the generic auxiliary maintenance on FormasPago, then reloads the payment method
    ''' lookup so that changes made in the dialog appear.
    ''' </summary>
    Private Sub btnFormaPago_Click(sender As Object, e As System.EventArgs) Handles btnFormaPago.Click

        Dim Form As Auxiliares.frmAuxiliar

        Form = New Auxiliares.frmAuxiliar
        Form.sTabla = "FormasPago"
        Form.ShowDialog()
        Form.Dispose()

        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

    End Sub

    Private Sub btnTransporte_Click(sender As Object, e As System.EventArgs) Handles btnTransporte.Click

        ' Both transport lookups are reloaded from the same transporter source.
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)


    End Sub

    ''' <summary>
    ''' Looks up the supplier code in Proveedores. A result of 0 means no match and nothing opens.
    ''' </summary>
    Private Sub cmdFicha_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFicha.ElementClick

        Dim lRecno As Long
        lRecno = objFunciones.Vinculo("Proveedores", "numCdProveedor", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Constante, NumTipoDato.Constante, "")
        If lRecno = 0 Then Exit Sub
        AbrirFrmEspere()
        ' The found key is placed in the shared sItemBuscarKeyDown before the suppliers form
        ' opens. The wait form is shown around the opening.
        clsFunciones.sItemBuscarKeyDown = CStr(lRecno)
        AbrirProveedores(frmProveedores, True)
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Shows the suppliers form as an MDI child on its first page and starts a new record with
    ''' Altas.
    ''' </summary>
    Private Sub nbAltaCliPro_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAltaCliPro.ElementClick

        AbrirFrmEspere()

        frmProveedores.MdiParent = frmPrincipal
        frmProveedores.Show()
        frmProveedores.Focus()
        frmProveedores.NavigationMAIN.SelectedPageIndex = 0
        frmProveedores.Altas()
        CerrarFrmEspere()

    End Sub

    Private Sub nbCliPro_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCliPro.ElementClick

        ' The supplier list is reloaded only in ALTAS or "CAMBIO CODIGO" mode, the mode set by the
        ' company change.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        Else
            objMsgBoxVoz.Show("Para Actualizar el Listado de Empresas debe estar en MODO ALTAS", False, False, False, "", "")
        End If

    End Sub

    Private Sub cmdAddReferencias_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddReferencias.ElementClick
        cmdAddRef()
    End Sub

    ''' <summary>
    ''' Shows the add-references panel on page 1 and swaps the show/hide buttons. The warehouse
    ''' lookup is locked and focus goes to the reference box. The info button turns red.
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
    ''' Undoes cmdAddRef: returns the panel to page 0, hides it and swaps the show/hide buttons
    ''' back.
    ''' </summary>
    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click

        NavigationAltasRef.SelectedPageIndex = 0
        tnpAñadir.Visible = True
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

    End Sub

    Private Sub dtFechaDevol_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtFechaDevol.TextChanged

        ControlFechas(False)

    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    Private Sub chkAplicarCoef_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAplicarCoef.CheckedChanged

        ' The coefficients lookup is visible only while the checkbox is ticked.
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Outside CONSULTAS mode, closing the IVA regime list recalculates IVA and then special
    ''' prices. This is the reverse of the order in btnRecalcularIva_Click.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            ' In CONSULTAS mode the stored strRegiIva of this invoice number is put back and a
            ' warning is shown.
            cboRegiIva.Text = objFunciones.Vinculo("FacProveedores", "strRegiIva", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.Cadenas, NumTipoDato.Cadenas, "")
            objMsgBoxVoz.Show("Para Cambiar el Regimen de I.V.A. No Puede estar en MODO Consultas", False, False, False, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Outside CONSULTAS mode, the checkbox picks whether the commercial discount is entered as an
    ''' amount (ticked) or a percentage (unticked). Only the chosen field is enabled. Both fields
    ''' are reset to 0 and IVA is recalculated, so an earlier discount does not carry over.
    ''' </summary>
    Private Sub chkDtoPorImp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDtoPorImp.CheckedChanged

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                txtPorDtoComerial.Enabled = False
            End If
            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0
            CalcularIva()
        End If

    End Sub

    ''' <summary>
    ''' Outside CONSULTAS mode, leaving the amount field recalculates IVA. In CONSULTAS mode the
    ''' field is reset from numDescuentoPP of this invoice number, which undoes any typing.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("FacProveedores", "numDescuentoPP", "strNumFactura", txtNumeroDoc.Text, NumTipoDato.Cadenas, NumTipoDato.Constante, "")
        End If

    End Sub

#End Region

End Class
