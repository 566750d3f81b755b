' Handles the customer-order form's lifecycle and detail-grid events. The constructor picks the
' detail grid's background image by palette, and Load sets up grids, helpers and control
' visibility from configuration before leaving the toolbar in CONSULTAS mode. Activated then
' branches on that mode and on whether a document number exists: it prompts for a customer,
' refreshes lines and totals, or reloads the document. The toolbar's ModoBarra string
' ("CONSULTAS", "ALTAS", "EDITAR") and the flags bNoActivatedForm and bNoCerrar are shared state
' that gate most handlers.
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtRealizadoPor As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' InitializeComponent must run first because GridDetallesView has to exist before the helper
    ''' is attached. The two palette checks are independent, so under any other palette _biHelper is
    ''' not assigned here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            ' Asignamos una imagen  al grid (tiene que estar asignada la propiedad multisele en true antes de añadirle la strip)
            Me._biHelper = New DevExpress.Tutorials.BackgroundImageHelper(GridDetallesView, My.Resources.BLANCO, System.Drawing.ContentAlignment.BottomRight)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            ' Asignamos una imagen  al grid (tiene que estar asignada la propiedad multisele en true antes de añadirle la strip)
            Me._biHelper = New DevExpress.Tutorials.BackgroundImageHelper(GridDetallesView, My.Resources.gris, System.Drawing.ContentAlignment.BottomRight)
        End If
    End Sub

    Private Sub frmPedidosClientes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' While bNoActivatedForm is set, activation does nothing, so re-focusing the form neither
        ' reloads nor reopens the customer popup.
        If bNoActivatedForm Then
            Return
        End If

        ' An empty document number means no document is loaded. In ALTAS with no customer chosen,
        ' the customer list is loaded into the lookup and its popup is opened so the user starts
        ' by picking a client.
        If txtNumeroDoc.Text = "" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
                slueNombre.ShowPopup()
            End If
        Else
            ' Outside CONSULTAS, the lines, totals and document button are refreshed from the data
            ' already on screen. In CONSULTAS the document is reloaded instead.
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                MostrarDetalles()
                MostrarTotales()
                ComprobarBotonDoc()
            Else
                If txtNumeroDoc.Text <> "" Then
                    ' CargarDocumento takes the number to load from this shared field, so it has
                    ' to be set before the call.
                    Funciones.clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                    CargarDocumento()
                End If
            End If
            NotificacionesBarra()
            txtNumero.Focus()
        End If

    End Sub

    Private Sub frmPedidosClientes_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        'Quita los filtros
        GridDetallesView.ActiveFilterString = ""
        GridDetallesView.MRUFilters.Clear()
        GridDetallesView.FindFilterText = ""
    End Sub

    Private Sub frmPedidosClientes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Together with the early return in FormClosing, a set bNoCerrar keeps the form open.
        e.Cancel = bNoCerrar
    End Sub

    Private Sub frmPedidosClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If bNoCerrar Then
            Return
        End If

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            ' In ALTAS with no lines, Cancelar runs and its result is ignored, so the form closes.
            ' With lines, Cancelar's Boolean result becomes e.Cancel, so True keeps the form open.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                Cancelar()
                Exit Sub
            ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()
                Exit Sub
            End If
            ' In EDITAR with lines, Validar(False) runs before closing. The close continues
            ' whatever it does.
            If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then

                Validar(False)
            Else

            End If
        Else
        End If
    End Sub

    Private Sub frmPedidosClientes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If

        ' Generic form initialisation and screen clearing run before the search control and
        ' InicializaValoresForm, which set the form's own values on top.
        objFunciones.InicializaForm(Me, "")
        objFunciones.BorrarPantalla(Me)
        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscarDetalles, True)

        InicializaValoresForm()

        'grid detalles
        SeleccionMultiple = New Funciones.clsSeleccionMultipleGrid(GridDetallesView)
        SeleccionMultiple.bMultiSele = True

        ' Each call replaces the clsColorearRejilla reference, so after Load the field points to
        ' the availability grid's instance.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        autoScrollHelper = New DevExpress.Utils.AutoScrollHelper(Me.GridDetallesView)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)
        ' The availability grid is hidden when availability control is off, and its columns are
        ' built only when it is on.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then
            grdDisponibilidad.Visible = False
        End If
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
            CrearColumnnasDisponibilidadReferencia()
        End If

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            cboOrdenCarga.Visible = False
            lblOrdenCarga.Visible = False
        End If

        ' This runs after the UtilEan check, so the load-order combo is hidden and fixed to
        ' "Igualar al Pedido" whatever UtilEan is.
        If objConfiguracion.struConfiUsuarios.OCIgualarAlPedido Then
            cboOrdenCarga.Visible = False
            lblOrdenCarga.Visible = False
            cboOrdenCarga.Text = "Igualar al Pedido"
        End If

        chkProvisional.Visible = True
        ' The counter key is "PEDIDOSVENTAS" followed by txtAño converted to Integer, so each year
        ' keeps its own last-number counter.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", "A", "NomTabla", "PEDIDOSVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.TextoSinTildes, Funciones.NumTipoDato.Texto, "")
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"


        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            chkGastosGenerales.Visible = False
        End If

        ' The IRPF fields of the VAT summary control are disposed, which removes them from the
        ' form.
        CtlResumenIva1.txtPorIrpf.Dispose()
        CtlResumenIva1.txtImporteIrpf.Dispose()
        CtlResumenIva1.lblIRPF.Dispose()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            nbFirma.Visible = True
            picVerFirma.Visible = True
        End If

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            ' With SoloDocusUsu, the previous/next record buttons are disposed, so those
            ' navigation buttons are gone from the form.
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If

        CtlBarraMtoGestion1.cmdSubAlquilar.Visible = True

    End Sub

    Private Sub GridDetalles_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridDetalles.KeyDown
        ' Delete does nothing on an empty grid or in CONSULTAS. Otherwise it removes every
        ' selected line.
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                Exit Sub
            End If
            'Elimina todas las filas seleccionadas
            EliminarLineasSeleccionadas()

            ' In ALTAS, once the last line is deleted, the customer panel is shown again so the
            ' customer can still be changed.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                'Hay que activar de nuevo la navegación por los paneles
                nbCliPro.Visible = True

            End If
        End If

    End Sub

    Private Sub GridDetalles_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles GridDetalles.Paint
        ' Draws the drag-and-drop insertion marker. It paints only while an image helper exists
        ' and a drag started on a row.
        If IsNothing(_imageHelper) Then Exit Sub
        If downHitInfo Is Nothing Then
            Return
        End If

        Dim grid = DirectCast(sender, GridControl)
        Dim view = DirectCast(grid.MainView, GridView)
        ' A target handle equal to DataRowCount means dropping after the last row. With 5 rows, a
        ' target of 5 draws under row 4 instead of looking up a non-existent row 5.
        Dim dropAfterLastRow As Boolean = (DropTargetRowHandle = view.DataRowCount)

        Dim viewInfo = TryCast(view.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)

        Dim ri As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridRowInfo = viewInfo.GetGridRowInfo(If(dropAfterLastRow, DropTargetRowHandle - 1, DropTargetRowHandle))
        If ri Is Nothing Then
            Return
        End If

        Dim p1 As Point
        Dim p2 As Point
        ' The 2-pixel red line sits on the bottom edge of the last row when dropping after it, and
        ' otherwise one pixel above the target row's top edge.
        If dropAfterLastRow Then
            p1 = New Point(ri.Bounds.Left, ri.Bounds.Bottom - 1)
            p2 = New Point(ri.Bounds.Right, ri.Bounds.Bottom - 1)
        Else
            p1 = New Point(ri.Bounds.Left, ri.Bounds.Top - 1)
            p2 = New Point(ri.Bounds.Right, ri.Bounds.Top - 1)
        End If

        Using myPen As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Red, 2.0F)
            e.Graphics.DrawLine(myPen, p1, p2)
        End Using
    End Sub


    Private Sub GridDetallesView_Click(sender As Object, e As EventArgs) Handles GridDetallesView.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If

        ' The cancel-pending and copy-lines actions are shown only when the focused row has a
        ' reference value. Empty or new rows hide them.
        If IsNothing(GridDetallesView.GetFocusedRowCellValue("strReferencia")) Then
            CtlBarraMtoGestion1.aceAnularPend.Visible = False
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CtlBarraMtoGestion1.aceAnularPend.Visible = True
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = True
        End If
    End Sub


End Class
