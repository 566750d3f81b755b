' Sets up the supplier delivery-note form on load and handles the events of its details grid. Load
' sets scrolling and clears the screen, then attaches search, multi-selection, colouring and
' auto-scroll helpers to the grids. It hides or builds the availability parts depending on
' configuration, shows the last counter number and starts the bar in "CONSULTAS" mode. The grid
' handlers store the focused row, column and clicked row in form fields (eRow, eCol, nRowMultiple,
' sColActiva, nRow) that other form code reads. Most handlers do nothing, or hide their actions,
' while the bar mode is "CONSULTAS".
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Funciones

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAlbaranesProve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm = True Then objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        objFunciones.InicializaForm(Me, "")
        objFunciones.BorrarPantalla(Me)

        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name,
                                              scBuscarDetalles, True)


        InicializaValoresForm()

        SeleccionMultiple = New clsSeleccionMultipleGrid(GridDetallesView)
        SeleccionMultiple.bMultiSele = True
        ' The same field gets a new helper for each of the three grids, so after Load it holds the
        ' one created for grdDisponibilidadView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)
        autoScrollHelper = New AutoScrollHelper(GridDetallesView)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
        Else
            ' With availability control off, the availability grid is hidden and its columns are
            ' not created below.
            Me.grdDisponibilidad.Visible = False
        End If

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
            CrearColumnnasDisponibilidadReferencia()
        End If

        ' The counter row is looked up in Contadores by NomTabla, built as "ALBARANESCOMPRAS"
        ' followed by the txtAño value converted to Integer, so each year has its own counter.
        Me.lblUltimoNum.Caption = "Ultimo Número: " & CType(objFunciones.Vinculo("Contadores", "A", "NomTabla", "ALBARANESCOMPRAS" & CType(Me.txtAño.EditValue, Integer), NumTipoDato.A_Str, NumTipoDato.NumToStr_a_Str, ""), String)
        ' The form opens in consultation mode, and the grid handlers below check this string
        ' before deleting lines, toggling actions or opening the formatting page.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"
        ' The retention fields of the VAT summary control are disposed, so this form shows no
        ' retention amount or percentage.
        Me.CtlResumenIva1.txtImpRetencion.Dispose()
        Me.CtlResumenIva1.txtPorRetencion.Dispose()
        Me.CtlResumenIva1.lblRetencion.Dispose()

        ' When users may only see their own documents, the previous and next record buttons are
        ' removed.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            Me.cmdRegAnterior.Dispose()
            Me.cmdRegSiguiente.Dispose()
        End If
        Me.CtlBarraMtoGestion1.aceDisponibilidad.Dispose()
    End Sub

    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles GridDetalles.KeyDown
        ' Delete removes the selected lines only when the grid has rows and the bar is not in
        ' "CONSULTAS".
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                Exit Sub
            End If

            EliminarLineasSeleccionadas()

            ' In "ALTAS" mode, deleting the last line shows nbCliPro again.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                nbCliPro.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws a red 2-pixel drop marker while a drag is in progress, that is, while both
    ''' _imageHelper and downHitInfo are set.
    ''' </summary>
    Private Sub GridDetalles_Paint(sender As Object, e As PaintEventArgs) Handles GridDetalles.Paint
        If IsNothing(_imageHelper) Then Exit Sub
            If downHitInfo Is Nothing Then Exit Sub
            Dim grid As GridControl = sender
            Dim view As GridView = grid.MainView
            ' A target equal to DataRowCount means a drop after the last row. Example: with 5 data
            ' rows and a target of 5, row 4 is used and the line is drawn along its bottom edge.
            ' Any other target gets the line along its own top edge.
            Dim lastRowDropped As Boolean = DropTargetRowHandle = view.DataRowCount
            Dim vi As GridViewInfo = TryCast(view.GetViewInfo(), GridViewInfo)
            Dim ri As GridRowInfo = vi.GetGridRowInfo(If(lastRowDropped, DropTargetRowHandle - 1, DropTargetRowHandle))
            ' If the grid has no row info for that row, nothing is drawn.
            If ri Is Nothing Then Exit Sub
            Dim p1 As Point
            Dim p2 As Point
            If lastRowDropped Then
                p1 = New Point(ri.Bounds.Left, ri.Bounds.Bottom - 1)
                p2 = New Point(ri.Bounds.Right, ri.Bounds.Bottom - 1)
            Else
                p1 = New Point(ri.Bounds.Left, ri.Bounds.Top - 1)
                p2 = New Point(ri.Bounds.Right, ri.Bounds.Top - 1)
            End If
            Using pen As New Pen(Color.Red, 2)

                e.Graphics.DrawLine(pen, p1, p2)
            End Using
    End Sub

    Private Sub GridDetallesView_Click(sender As Object, e As EventArgs) Handles GridDetallesView.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        ' The pending-cancel and copy-lines actions are shown only when the focused row has a
        ' strReferencia value.
        If IsNothing(GridDetallesView.GetFocusedRowCellValue("strReferencia")) Then
            CtlBarraMtoGestion1.aceAnularPend.Visible = False
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CtlBarraMtoGestion1.aceAnularPend.Visible = True
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = True
        End If
    End Sub

    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles GridDetallesView.DoubleClick
        Dim CampoFocused As String = Me.GridDetallesView.FocusedColumn.FieldName
        ' The action depends on which image column was double-clicked. Any other column does
        ' nothing.
        Select Case CampoFocused
            Case "imgDevAlq"
                ' The returns dialog is given this note's number, its header and line tables, the
                ' line id column, the supplier and the rental flag.
                Dim frmDevolucion As New frmDevolArticulos
                frmDevolucion.sNumAlbaran = Me.txtNumeroDoc.Text
                frmDevolucion.sTabla = "AlbProveedores"
                frmDevolucion.sTablaCon = "ConAlbProveedores"
                frmDevolucion.sIdLineaCon = "nIdConAlbProve"
                frmDevolucion.sNombre = Me.slueNombre.Text
                frmDevolucion.nCodigo = Me.txtCodigo.EditValue
                frmDevolucion.bAlquiler = Me.chkAlquiler.Checked

                frmDevolucion.ShowDialog()
                ' The details are reloaded after the modal dialog closes, so the grid shows the
                ' data as the dialog left it.
                MostrarDetalles()


            Case "imgGrupoRef"
                ' The reference-group dialog opens only outside "CONSULTAS" and gets the focused
                ' row handle and that row's nIdConAlbProve. It also gets this form in frmQueLLama.
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

                    Dim grupos As New frmGruposRefDocu
                    grupos.nRow = CType(Me.GridDetallesView, BandedGridView).FocusedRowHandle
                    grupos.nIdLinea = Me.GridDetallesView.GetRowCellValue(CType(Me.GridDetallesView, BandedGridView).FocusedRowHandle, "nIdConAlbProve")
                    grupos.sIdLinea = "nIdConAlbProve"
                    grupos.sTabla = "ConAlbProveedores"
                    grupos.sNumDoc = Me.txtNumeroDoc.Text
                    grupos.sNomCampo = "strNumAlbaran"
                    grupos.frmQueLLama = Me
                    grupos.CargaGrupos()
                    grupos.ShowDialog()

                End If
            Case "imgNoDisponibles"
                ' Lines whose reference is "." are skipped.
                If Me.GridDetallesView.GetRowCellValue(Me.GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then
                    Exit Sub
                End If
                ' Availability is checked only for rental notes. The focused row's reference,
                ' start date and end date are passed in, with 0 as the last argument.
                If Me.chkAlquiler.Checked Then
                    Dim BusquedaDisp As New frmDisponibilidadMultiAlmacen
                    BusquedaDisp.AnalizarDisponibilidadReferencia(Me.GridDetallesView.GetRowCellValue(Me.GridDetallesView.FocusedRowHandle, "strReferencia"), Me.GridDetallesView.GetRowCellValue(Me.GridDetallesView.FocusedRowHandle, "fecFechaInicio"), Me.GridDetallesView.GetRowCellValue(Me.GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                    BusquedaDisp.ShowDialog()
                    BusquedaDisp.Dispose()
                End If

        End Select
    End Sub

    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles GridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    Private Sub GridDetallesView_RowClick(sender As Object, e As RowClickEventArgs) Handles GridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
    End Sub

    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        ' Every click resets the font colour to black and the background to white before the
        ' formatting values of the row are loaded.
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        sColActiva = e.Column.FieldName
        Me.ColorFuente.Color = Color.Black
        Me.ColorFondo.Color = Color.White
        ' Clicking the description outside "CONSULTAS" opens footer page 2 and loads that line's
        ' bold, italic, strike-through, underline, font, size and colours. Otherwise page 1 is
        ' shown if chkUtilPREesp is checked, else page 0.
        If e.Column.FieldName = "strDescripcion" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.NavigationFramePie.SelectedPageIndex = 2
            nRow = e.RowHandle
            Me.chkNegrita.Checked = CType(View.GetRowCellValue(e.RowHandle, "bolNegrita"), Boolean)
            Me.chkItalica.Checked = CType(View.GetRowCellValue(e.RowHandle, "bolItalica"), Boolean)
            Me.chkTachado.Checked = CType(View.GetRowCellValue(e.RowHandle, "bolTachado"), Boolean)
            Me.chkSubrayado.Checked = CType(View.GetRowCellValue(e.RowHandle, "bolSubRayado"), Boolean)
            Me.feFuenteLinea.Text = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            ' An empty font name falls back to "Segoe UI", and a size of 0 falls back to 8.
            If Me.feFuenteLinea.Text = "" Then Me.feFuenteLinea.Text = "Segoe UI"
            Me.seTamaño.EditValue = View.GetRowCellValue(e.RowHandle, "numFuenteSize")
            If CType(Me.seTamaño.EditValue, Integer) = 0 Then Me.seTamaño.EditValue = 8
            Dim nColorFuente As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente")))
            ' Colours are stored as ARGB integers. A null value becomes 0, which is treated as not
            ' set and gives black text or a white background, instead of FromArgb(0), which is
            ' transparent.
            If nColorFuente = 0 Then
                Me.ColorFuente.Color = Color.Black
            Else
                Me.ColorFuente.Color = Color.FromArgb(nColorFuente)
            End If
            Dim nColorFondo As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo")))
            If nColorFondo = 0 Then
                Me.ColorFondo.Color = Color.White
            Else
                Me.ColorFondo.Color = Color.FromArgb(nColorFondo)
            End If
        Else
            If chkUtilPREesp.Checked = True Then
                Me.NavigationFramePie.SelectedPageIndex = 1
            Else
                Me.NavigationFramePie.SelectedPageIndex = 0
            End If

        End If
        ' The discounts button is visible only while the clicked cell is numDto and the bar is not
        ' in "CONSULTAS".
        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.cmdDescuentos.Visible = True
        Else
            Me.cmdDescuentos.Visible = False
        End If
    End Sub

    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridDetallesView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        ' Editing of the start and end date cells is blocked only with availability control on and
        ' a rental note, and only when BloquearCelda reports that the focused line has been
        ' served.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And Me.chkAlquiler.Checked Then
            If view.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(CType(view, BandedGridView), view.FocusedRowHandle) Then
                    ' Cancelar edición si la referencia no permite editar
                    e.Cancel = True
                End If
            End If
            If view.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(CType(view, BandedGridView), view.FocusedRowHandle) Then
                    ' Cancelar edición si la referencia no permite editar
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when the row's numServidas, read as text and converted with CDbl, is above
    ''' zero. For example, "2" gives True and "0" gives False. A null or non-numeric value makes
    ''' CDbl throw, and the catch returns False, so the cell stays editable. The function always
    ''' returns False when availability control is off or the note is not a rental.
    ''' </summary>
    Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And Me.chkAlquiler.Checked Then
            Try
                Dim servidaStr As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return CDbl(servidaStr) > 0 ' Bloquear si está servida
            Catch
                Return False ' Desbloquear por seguridad si el valor no es válido
            End Try
        Else
            Return False
        End If
    End Function

End Class
