' Sets up the supplier order form when it loads and handles events on the detail-lines grid:
' deleting lines with a key, drawing the drag-and-drop marker, showing line actions on click and
' double click, loading font and colour editors for the description cell, and locking rental date
' cells. Several handlers check CtlBarraMtoGestion1.ModoBarra, which Load sets to "CONSULTAS", and
' skip their editing actions in that mode. The focus and click handlers keep eRow, eCol, nRow,
' nRowMultiple and sColActiva current as shared state for the rest of the class. The availability
' features are active only when ControlDisponibilidad is set in the general configuration and
' chkAlquiler is checked.
Imports Funciones
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars.Navigation
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Created in Load for GridDetallesView and kept in a field so the helper lives as long as the
    ''' form.
    ''' </summary>
    Private autoScrollHelperGrid As AutoScrollHelper

    Private Sub frmPedidosProve_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Form scrolling is set up only when the user's configuration enables it, and this happens
        ' before InicializaForm and BorrarPantalla run.
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)

        objFunciones.InicializaForm(Me, "")  '    ***** SIEMPRE HAY QUE LLAMARLA *****
        objFunciones.BorrarPantalla(Me)  '    ***** FUNCIÓN NECESARIA AL INICIO *****

        ' Links the search box scBuscarDetalles to the detail grid, keyed by this form's name.
        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscarDetalles, True)
        Call InicializaValoresForm()

        SeleccionMultiple = New clsSeleccionMultipleGrid(GridDetallesView)
        SeleccionMultiple.bMultiSele = True

        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        autoScrollHelperGrid = New AutoScrollHelper(GridDetallesView)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)
        ' The availability grid is hidden when availability control is off, and its reference
        ' columns are built only when it is on.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = False Then
            grdDisponibilidad.Visible = False
        End If

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
            Call CrearColumnnasDisponibilidadReferencia()
        End If

        ' Reads the last used number from the "Contadores" table, using a key made of
        ' "PEDIDOSCOMPRAS" followed by the integer value of txtAño.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", "A", "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.numeroEntero, Nothing, "")

        ' The form opens in query mode, so Delete, single click and the group and formatting
        ' actions stay inactive until the mode changes.
        Me.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        ' The withholding controls of the VAT summary are disposed rather than hidden, so they
        ' cannot be used again on this form instance.
        Me.CtlResumenIva1.txtImpRetencion.Dispose()    '   las oculta y libera el espacio de memoria
        Me.CtlResumenIva1.txtPorRetencion.Dispose()
        Me.CtlResumenIva1.lblRetencion.Dispose()

        ' When users may only see their own documents, the previous and next record buttons are
        ' removed.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If
        Me.CtlBarraMtoGestion1.aceDisponibilidad.Dispose()

    End Sub

    Private Sub GridDetalles_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridDetalles.KeyDown
        ' Delete does nothing on an empty grid or in query mode.
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

            EliminarLineasSeleccionadas()
            ' In ALTAS mode, removing the last line shows nbCliPro again.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                nbCliPro.Visible = True
            End If
        End If
    End Sub

#Region "MOVER LINEAS CON EL RATON"
    ''' <summary>
    ''' While a row is being dragged, draws a 2-pixel red line at the drop position; it returns
    ''' without drawing when there is no drag (_imageHelper or downHitInfo unset) or when the target
    ''' row has no on-screen info.
    ''' </summary>
    Private Sub GridDetalles_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles GridDetalles.Paint
        If IsNothing(_imageHelper) Then Return
        If downHitInfo Is Nothing Then Return
        Dim c As GridControl = DirectCast(sender, GridControl)
        Dim v As GridView = c.MainView
        ' A target equal to DataRowCount means dropping after the last row. With 5 rows and target
        ' 5, row 4 is used and the line is drawn on its bottom edge; otherwise the line is drawn
        ' just above the target row's top.
        Dim m As Boolean = (DropTargetRowHandle = v.DataRowCount)
        Dim vi As GridViewInfo = TryCast(v.GetViewInfo(), GridViewInfo)
        Dim ri As GridRowInfo = vi.GetGridRowInfo(If(m, DropTargetRowHandle - 1, DropTargetRowHandle))
        If ri Is Nothing Then Return
        Dim start As Point, finish As Point
        If m Then
            start = New Point(ri.Bounds.Left, ri.Bounds.Bottom - 1)
            finish = New Point(ri.Bounds.Right, ri.Bounds.Bottom - 1)
        Else
            start = New Point(ri.Bounds.Left, ri.Bounds.Top - 1)
            finish = New Point(ri.Bounds.Right, ri.Bounds.Top - 1)
        End If

        Using p As New Pen(Color.Red, 2)
            e.Graphics.DrawLine(p, start, finish)
        End Using
    End Sub
#End Region

    Private Sub GridDetallesView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridDetallesView.Click
        ' In query mode the two line actions keep whatever visibility they already had.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        ' The annul-pending and copy-lines actions are shown only when the focused row has a
        ' strReferencia value.
        If IsNothing(GridDetallesView.GetFocusedRowCellValue("strReferencia")) Then
            CtlBarraMtoGestion1.aceAnularPend.Visible = False
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
            Exit Sub
        Else
            CtlBarraMtoGestion1.aceAnularPend.Visible = True
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = True
        End If
        Exit Sub
    End Sub


    ''' <summary>
    ''' Chooses an action from the focused column's field name.
    ''' </summary>
    Private Sub GridDetallesView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridDetallesView.DoubleClick

        Dim nombre_columna As String = GridDetallesView.FocusedColumn.FieldName

        Select Case nombre_columna
            ' Opens the returns dialog modally, then reloads the details so that changes made in
            ' the dialog show in the grid. This case also runs in query mode.
            Case "imgDevAlq"   '   Devoluciones Según Tipo Alquiler
                Dim frmDevolver As New frmDevolArticulos()
                frmDevolver.sNumAlbaran = txtNumeroDoc.Text
                frmDevolver.sTabla = "PedProveedores"
                frmDevolver.sTablaCon = "ConPedProveedores"
                frmDevolver.sIdLineaCon = "nIdConPedProve"
                frmDevolver.sNombre = slueNombre.Text
                frmDevolver.nCodigo = CLng(txtCodigo.EditValue)
                frmDevolver.bAlquiler = chkAlquiler.Checked
                frmDevolver.ShowDialog()

                Call MostrarDetalles()
            Case "imgGrupoRef"   '   Grupo de referencias
                ' Passes the focused row handle, its line id and this form as the caller, so the
                ' groups dialog can work on the right line.
                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
                Dim frmGrupos As New frmGruposRefDocu
                frmGrupos.nRow = GridDetallesView.FocusedRowHandle
                frmGrupos.nIdLinea = GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "nIdConPedProve")
                frmGrupos.sIdLinea = "nIdConPedProve"
                frmGrupos.sTabla = "ConPedProveedores"
                frmGrupos.sNumDoc = txtNumeroDoc.Text
                frmGrupos.sNomCampo = "strNumPedido"
                frmGrupos.frmQueLLama = Me
                frmGrupos.CargaGrupos()
                frmGrupos.ShowDialog()
            Case "imgNoDisponibles"   '   No disponible
                ' Lines whose reference is "." and non-rental documents are skipped. Otherwise,
                ' availability is analysed for the line's reference between its start and end
                ' dates.
                If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                If chkAlquiler.Checked = False Then Exit Sub
                Dim FrmDisponibilidad = New frmDisponibilidadMultiAlmacen
                FrmDisponibilidad.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                FrmDisponibilidad.ShowDialog()
                FrmDisponibilidad.Dispose()
        End Select
    End Sub


#Region "COLOREAR RED DETALLES"
    Private Sub GridDetallesView_FocusedColumnChanged(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs) Handles GridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    ''' <summary>
    ''' Unlike FocusedRowChanged, a click also records the row in nRowMultiple.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(ByVal sender As Object, ByVal e As RowClickEventArgs) Handles GridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
    End Sub
    ''' <summary>
    ''' Stores the clicked column in sColActiva and switches the footer page to match the clicked
    ''' cell.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(ByVal sender As Object, ByVal e As RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        sColActiva = e.Column.FieldName

        ' The colour pickers are reset first, so clicks outside the description column leave them
        ' black on white.
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        ' A description cell in an editing mode opens footer page 2 and loads that row's style
        ' flags, font, size and colours into the editors. nRow records which row they belong to.
        If e.Column.FieldName = "strDescripcion" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            NavigationFramePie.SelectedPageIndex = 2

            nRow = e.RowHandle
            chkNegrita.Checked = View.GetRowCellValue(e.RowHandle, "bolNegrita")
            chkItalica.Checked = View.GetRowCellValue(e.RowHandle, "bolItalica")
            chkTachado.Checked = View.GetRowCellValue(e.RowHandle, "bolTachado")
            chkSubrayado.Checked = View.GetRowCellValue(e.RowHandle, "bolSubRayado")
            feFuenteLinea.Text = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            ' Defaults apply when the row has no stored values: an empty font becomes "Segoe UI",
            ' and a size of 0 becomes 8.
            If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
            seTamaño.EditValue = View.GetRowCellValue(e.RowHandle, "numFuenteSize")
            If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8

            ' A stored colour of 0 (or null, which QuitarNuloN turns into 0) means black text. Any
            ' other integer is read as an ARGB value.
            Dim nColor As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))
            If nColor = 0 Then
                ColorFuente.Color = Color.Black
            Else
                ColorFuente.Color = Color.FromArgb(nColor)
            End If

            Dim nColorFondo As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))
            If nColorFondo = 0 Then
                ColorFondo.Color = Color.White
            Else
                ColorFondo.Color = Color.FromArgb(nColorFondo)
            End If

        Else
            ' For other cells, footer page 1 is shown when chkUtilPREesp is checked, and page 0
            ' otherwise.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If
        End If

        ' The discounts button is shown only while the discount cell is clicked in an editing
        ' mode.
        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False
        End If

    End Sub
#End Region

    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridDetallesView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)

        ' With availability control on and a rental document, editing of the start and end date
        ' cells is cancelled for rows that BloquearCelda locks.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            '   Celdas que se pueden editar... por el momento.... Fechas.
            If view.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then
                    e.Cancel = True
                End If
            End If

            If view.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the row's numServidas value is above zero. For example, "3" gives True and
    ''' "0" gives False.
    ''' </summary>
    Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean
        '   Si ya hay unidades servidas. Entonces se bloquean las fechas
        Dim bResultado As Boolean
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            Try
                ' A null cell becomes an empty string here, CDbl then throws, and the Catch treats
                ' the row as unlocked.
                Dim strTemp As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                bResultado = CDbl(strTemp) > 0
            Catch
                bResultado = False
            End Try
        Else
            '   No analiza nada.... de momento
        End If

        ' If availability control is off or the document is not a rental, bResultado keeps its
        ' default of False.
        Return bResultado
    End Function

End Class
