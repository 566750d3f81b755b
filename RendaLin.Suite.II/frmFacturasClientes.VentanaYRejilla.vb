' Runs the window and detail-grid side of a document form whose lines are shown in
' GridDetallesView, with nearly every branch keyed on CtlBarraMtoGestion1.ModoBarra ("CONSULTAS",
' "ALTAS", "EDITAR"). Load prepares helpers and removes unused controls and starts in CONSULTAS
' mode. Activated then reloads or redisplays the document, and the closing handlers cancel,
' validate or allow the close according to bNoCerrar and the mode. Grid events store the focused
' row, column and clicked field in class fields (eRow, eCol, sColActiva, nRow, nRowMultiple) that
' other handlers read, and a description-cell click copies that line's font settings into the
' footer editors.
Imports System.Windows
Imports Auxiliares.clsSessionManager
Imports DevExpress.LookAndFeel
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Pdf.Native
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.API.Native
Imports System.ComponentModel
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraSpreadsheet.Commands
Imports Funciones.clsTraduccion
Imports Funciones.clsDocumentosOffice
Imports Funciones.clsSlueGrid

Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Funciones.clsOutlook


Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the class can attach to these
    ''' editors.
    ''' </summary>
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit


    Public Sub New()
        InitializeComponent()

        ' The grid background image depends on the active SVG palette name; with any palette other
        ' than these two, _biHelper is not created here.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            _biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.BLANCO, ContentAlignment.BottomRight)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            _biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.gris, ContentAlignment.BottomRight)
        End If
    End Sub
    Private Sub frmFacturasClientes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' While bNoActivatedForm is set, each activation is ignored, so dialogs opened from this
        ' form do not trigger a reload when focus returns.
        If bNoActivatedForm Then
            Exit Sub
        End If


        ' With no document number, only a new entry with no name chosen opens the name lookup,
        ' forcing that choice first; otherwise activation does nothing.
        If txtNumeroDoc.Text = "" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
                slueNombre.ShowPopup()
            End If
        Else
            ' Outside CONSULTAS the lines and totals are only redrawn from current state, keeping
            ' unsaved edits; in CONSULTAS the document is reloaded after its number is placed in
            ' the shared sItemBuscarKeyDown.
            If Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                MostrarDetalles()
                MostrarTotales()
                Call ComprobarBotonDoc()
            Else
                If txtNumeroDoc.Text <> "" Then
                    clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text

                    CargarDocumento()
                End If
            End If

            NotificacionesBarra()

            ' Due dates are recomputed only when their page (index 2) is the one showing.
            If NavigationFrameDetalle.SelectedPageIndex = 2 Then
                VerVencimientos(False)
            End If

            txtNumero.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the filter, the recent-filter list and the find text of the detail view when the form
    ''' closes.
    ''' </summary>
    Private Sub frmFacturasClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        GridDetallesView.ActiveFilterString = ""
        GridDetallesView.MRUFilters.Clear()
        GridDetallesView.FindFilterText = ""
    End Sub
    ''' <summary>
    ''' Blocks any close while bNoCerrar is set; FormClosing also skips all its logic in that case.
    ''' </summary>
    Private Sub frmBaseFormGestion_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = bNoCerrar
    End Sub
    ''' <summary>
    ''' ALTAS with no lines calls Cancelar but ignores its result, so the form closes; ALTAS with
    ''' lines lets Cancelar's return value decide; EDITAR with lines runs Validar(False) and still
    ''' closes; EDITAR with no lines does nothing.
    ''' </summary>
    Private Sub frmFacturasClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not bNoCerrar Then
            If Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                    Cancelar()
                ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount > 0 Then

                    e.Cancel = Cancelar()
                Else
                    If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                        Validar(False)
                        Exit Sub
                    End If

                End If

            End If
        End If

    End Sub

#Region "Carga"
    Private Sub frmBaseFormGestion_Load(sender As Object, e As EventArgs) Handles Me.Load
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            ' The values 840 and 1880 are passed on to ScrollForm together with the scrollable
            ' container; scrolling is set up only when the user setting asks for it.
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If
        objFunciones.InicializaForm(Me, "")
        objFunciones.BorrarPantalla(Me)

        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Name, scBuscarDetalles, True)

        ' InicializaValoresForm runs before lblUltimoNum is built, which reads txtAño.EditValue
        ' for its counter key.
        Call InicializaValoresForm()
        SeleccionMultiple = New clsSeleccionMultipleGrid(GridDetallesView)
        SeleccionMultiple.bMultiSele = True
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)
        autoScrollHelper = New AutoScrollHelper(GridDetallesView)
        ' Looks up the Contadores row whose NomTabla is "FACTURAVENTAS" followed by the year as an
        ' integer, and shows that counter in the label.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", "A", "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, ""))

        ' Starting in CONSULTAS makes the grid's Delete, Click, DoubleClick and cell handlers
        ' leave the lines and action buttons unchanged until the mode changes.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            chkGastosGenerales.Visible = False
        End If
        ' The IRPF editors and label of the VAT summary control are disposed, which removes them
        ' from the form.
        CtlResumenIva1.txtPorIrpf.Dispose()
        CtlResumenIva1.txtImporteIrpf.Dispose()
        CtlResumenIva1.lblIRPF.Dispose()

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            ' When the user may only see their own documents, the previous/next record buttons are
            ' removed.
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If
        CtlBarraMtoGestion1.aceDisponibilidad.Dispose()
    End Sub

    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles GridDetalles.KeyDown
        ' Delete does nothing on an empty grid or in CONSULTAS; in ALTAS, removing the last line
        ' shows nbCliPro again so a name can be picked once more.
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
            Call EliminarLineasSeleccionadas()
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                nbCliPro.Visible = True
            End If
        End If
    End Sub

    Private Sub GridDetalles_Paint(sender As Object, e As PaintEventArgs) Handles GridDetalles.Paint
        ' The drop marker is painted only while _imageHelper exists and a mouse-down hit
        ' (downHitInfo) has been recorded.
        If IsNothing(_imageHelper) Then
            Exit Sub
        End If
        If downHitInfo Is Nothing Then Exit Sub

        Dim gridCtl As GridControl = DirectCast(sender, GridControl)
        Dim view As GridView = DirectCast(gridCtl.MainView, GridView)

        ' A target equal to DataRowCount means dropping after the last row, so the previous row is
        ' used and the line goes on its bottom edge; with 5 rows and target 5 it is drawn under
        ' row 4, while target 2 draws it just above row 2.
        Dim lastRow As Boolean = (DropTargetRowHandle = view.DataRowCount)
        Dim vi As GridViewInfo = TryCast(view.GetViewInfo(), GridViewInfo)
        Dim ri As GridRowInfo = vi.GetGridRowInfo(If(lastRow, DropTargetRowHandle - 1, DropTargetRowHandle))

        ' No row info comes back when the target row is not on screen, so nothing is drawn.
        If ri Is Nothing Then
            Exit Sub
        End If

        Dim pointA As System.Drawing.Point
        Dim pointB As System.Drawing.Point
        If lastRow Then
            pointA = New System.Drawing.Point(ri.Bounds.Left, ri.Bounds.Bottom - 1)
            pointB = New System.Drawing.Point(ri.Bounds.Right, ri.Bounds.Bottom - 1)
        Else
            pointA = New System.Drawing.Point(ri.Bounds.Left, ri.Bounds.Top - 1)
            pointB = New System.Drawing.Point(ri.Bounds.Right, ri.Bounds.Top - 1)
        End If
        Using p As New Pen(Color.Red, 2)
            e.Graphics.DrawLine(p, pointA, pointB)
        End Using
    End Sub
    Private Sub GridDetallesView_Click(sender As Object, e As EventArgs) Handles GridDetallesView.Click
        ' In CONSULTAS the two line actions keep their current visibility; otherwise they are
        ' offered only for lines that have a strReferencia value.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        If IsNothing(GridDetallesView.GetFocusedRowCellValue("strReferencia")) Then
            CtlBarraMtoGestion1.aceAnularPend.Visible = False
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else

            CtlBarraMtoGestion1.aceAnularPend.Visible = True
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = True
        End If
    End Sub
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles GridDetallesView.DoubleClick
        Dim nCol As String

        nCol = GridDetallesView.FocusedColumn.FieldName

        Select Case nCol
            ' Double-clicking the group image outside CONSULTAS opens the group dialog modally,
            ' passing the line's nIdConFacCliente, its table and field names, the document number
            ' and this form as caller, and loading the groups before showing it.
            Case "imgGrupoRef"

                If Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then

                    Dim frmGr As New frmGruposRefDocu

                    frmGr.nRow = GridDetallesView.FocusedRowHandle

                    frmGr.nIdLinea = GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "nIdConFacCliente")
                    frmGr.sIdLinea = "nIdConFacCliente"
                    frmGr.sTabla = "ConFacClientes"
                    frmGr.sNumDoc = txtNumeroDoc.Text
                    frmGr.sNomCampo = "strNumFactura"
                    frmGr.frmQueLLama = Me
                    frmGr.CargaGrupos()
                    frmGr.ShowDialog()
                End If
        End Select
    End Sub


    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridDetallesView.FocusedColumnChanged

        ' Stores the focused column in eCol for other handlers in the class.
        eCol = e.FocusedColumn

    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged

        ' Both this handler and RowClick write eRow, so it holds whichever of the two fired last.
        eRow = e.FocusedRowHandle

    End Sub
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick

        eRow = e.RowHandle
        ' nRowMultiple is updated only by a row click, not by keyboard focus moves.
        nRowMultiple = e.RowHandle
    End Sub

    Private Sub GridDetallesView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim view As BandedGridView
        view = TryCast(sender, BandedGridView)

        sColActiva = e.Column.FieldName
        ' The colour pickers are reset first so that clicks on other columns never leave a
        ' previous line's colours in place.
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        ' For a description cell being edited, the footer switches to the text-format page and
        ' nRow records which line those editors apply to.
        If e.Column.FieldName = "strDescripcion" And Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            NavigationFramePie.SelectedPageIndex = 2
            nRow = e.RowHandle
            chkNegrita.Checked = view.GetRowCellValue(e.RowHandle, "bolNegrita")
            chkItalica.Checked = view.GetRowCellValue(e.RowHandle, "bolItalica")
            chkTachado.Checked = view.GetRowCellValue(e.RowHandle, "bolTachado")
            chkSubrayado.Checked = view.GetRowCellValue(e.RowHandle, "bolSubRayado")

            feFuenteLinea.Text = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
            ' Stored values act as defaults when missing: an empty font becomes "Segoe UI" and a
            ' size of 0 becomes 8.
            If feFuenteLinea.Text = "" Then
                feFuenteLinea.Text = "Segoe UI"
            End If
            seTamaño.EditValue = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numFuenteSize"))
            If CInt(seTamaño.EditValue) = 0 Then
                seTamaño.EditValue = 8
            End If
            Dim nColorFuente As Integer
            nColorFuente = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))
            ' A stored colour of 0 means none set, which gives black text or a white background;
            ' any other value is read as an ARGB integer.
            If nColorFuente = 0 Then
                ColorFuente.Color = Color.Black
            Else
                ColorFuente.Color = Color.FromArgb(nColorFuente)
            End If
            Dim nColorFondo As Integer
            nColorFondo = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))

            If nColorFondo = 0 Then
                ColorFondo.Color = Color.White
            Else
                ColorFondo.Color = Color.FromArgb(nColorFondo)
            End If

        Else
            ' Any other column switches the footer to page 1 when chkUtilPREesp is checked,
            ' otherwise to page 0.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If


        End If

        ' The discounts button is shown only while a discount cell is clicked outside CONSULTAS.
        If e.Column.FieldName = "numDto" And Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False
        End If
    End Sub


#End Region


End Class
