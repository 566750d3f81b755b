' Handles the window-level and detail-grid events of a customer document form whose lines sit in
' GridDetallesView. Behaviour is driven by the mode string CtlBarraMtoGestion1.ModoBarra
' ("CONSULTAS", "ALTAS" or "EDITAR"), which Load sets to "CONSULTAS" and the other handlers read
' to decide what is allowed. Activation refreshes or reloads the document, while closing may
' cancel or validate it first. The flags bNoActivatedForm and bNoCerrar can suppress activation
' and closing. The grid handlers record the focused row and column in the shared fields eRow, eCol
' and nRowMultiple, open the per-line dialogs and draw a drag-and-drop marker.
#Region "Option"
Option Explicit On
Option Infer On
#End Region
#Region "Imports"
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSpreadsheet.Menu

#End Region

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtComiRepre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkAlquiler As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkModificado As DevExpress.XtraEditors.CheckEdit
    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit

    Private modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)
#Region "Declaraciones"
    Dim bPrimeraVez As Boolean = False
    Dim dtDispo As New DataTable
#End Region
#Region "Propios del diseñador"
    ''' <summary>
    ''' Picks the grid's background image from the active skin palette. A palette other than
    ''' "Calmness" or "Sharpness" leaves _biHelper as it was.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ' Choose BackgroundImage
        ' This is used to obtain the best background image appearance.

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me._biHelper = New BackgroundImageHelper(GridDetallesView,
                                                   My.Resources.BLANCO,
                                                   ContentAlignment.BottomRight)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me._biHelper = New BackgroundImageHelper(GridDetallesView,
                                                   My.Resources.gris,
                                                   ContentAlignment.BottomRight)
        End If


    End Sub
#End Region
#Region "AlbaranesCli"
    ''' <summary>
    ''' An empty document number means nothing is loaded yet: in ALTAS with no customer chosen, the
    ''' customer lookup is filled and opened so entry starts there. With a number present, CONSULTAS
    ''' reloads the document through the shared search value, and other modes refresh lines, totals
    ''' and buttons.
    ''' </summary>
    Private Sub frmAlbaranesClientes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Exit Sub

        If txtNumeroDoc.Text = "" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
                slueNombre.ShowPopup()
            End If
        Else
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
    Private Sub frmAlbaranesClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        '' Clear the Filter Control's filter, find filter and MRU items
        GridDetallesView.ActiveFilterString = ""
        GridDetallesView.MRUFilters.Clear()
        GridDetallesView.FindFilterText = ""
    End Sub
    ''' <summary>
    ''' Closing runs before FormClosing, so bNoCerrar vetoes the close there, and FormClosing also
    ''' exits early on the same flag.
    ''' </summary>
    Private Sub frmAlbaranesClientes_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        e.Cancel = bNoCerrar
    End Sub
    ''' <summary>
    ''' In ALTAS with no lines, Cancelar's result is ignored and the window closes. In ALTAS with
    ''' lines, its Boolean result decides whether closing is cancelled. In EDITAR with lines,
    ''' Validar(False) runs and the window still closes.
    ''' </summary>
    Private Sub frmAlbaranesClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing


        If bNoCerrar Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                Cancelar()
            Else
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount > 0 Then
                    e.Cancel = Cancelar()
                ElseIf CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                    Validar(False)
                End If
            End If
        Else

        End If
    End Sub
    ''' <summary>
    ''' The order matters: the screen is initialised and cleared before the search control and
    ''' default values are set, and those come before the grid helpers attach to their views.
    ''' </summary>
    Private Sub frmAlbaranesClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If

        objFunciones.InicializaForm(Me, "")
        objFunciones.BorrarPantalla(Me)

        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscarDetalles, True)

        InicializaValoresForm()

        SeleccionMultiple = New Funciones.clsSeleccionMultipleGrid(GridDetallesView)
        SeleccionMultiple.bMultiSele = True

        '' FORMATEAR CONDICIONES GRID

        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)
        autoScrollHelper = New AutoScrollHelper(GridDetallesView)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)

        ' Availability columns are built only when availability control is on. Otherwise that grid
        ' is just hidden.
        If Not objConfiguracion.struConfiGeneral.ControlDisponibilidad Then grdDisponibilidad.Visible = False
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then CrearColumnnasDisponibilidadReferencia()

        ' The counter key is "ALBARANESVENTAS" joined to the year as an integer, so txtAño must
        ' already hold a numeric value here or CInt throws.
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", "A", "NomTabla", "ALBARANESVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")

        ' Set after the initialisation above so the form always opens in query mode, whatever
        ' those calls left behind.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then chkGastosGenerales.Visible = False

        ' Disposing these controls removes them from the VAT summary, so nothing later on this
        ' form may touch them.
        CtlResumenIva1.txtPorIrpf.Dispose()
        CtlResumenIva1.txtImporteIrpf.Dispose()
        CtlResumenIva1.lblIRPF.Dispose()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            nbFirma.Visible = True
            picVerFirma.Visible = True
        End If
        ' With this setting, the previous and next record buttons are destroyed, not hidden, so
        ' they cannot be re-enabled later.
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Delete removes the selected lines only when the grid has rows and the form is not in query
    ''' mode. If a new document ends up with no lines, the customer panel is shown again so the
    ''' customer can be changed.
    ''' </summary>
    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles GridDetalles.KeyDown
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then
                Exit Sub
            Else
                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
                EliminarLineasSeleccionadas()
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                    nbCliPro.Visible = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws the drop marker during a drag: both _imageHelper and downHitInfo must be set,
    ''' otherwise nothing is painted.
    ''' </summary>
    Private Sub GridDetalles_Paint(sender As Object, e As PaintEventArgs) Handles GridDetalles.Paint
        If IsNothing(_imageHelper) Then
            Return
        End If

        If downHitInfo Is Nothing Then
            Return
        End If

        Dim grid As DevExpress.XtraGrid.GridControl = CType(sender, DevExpress.XtraGrid.GridControl)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

        ' A target handle equal to DataRowCount means a drop after the last row. With 5 rows and
        ' target 5, row 4 is used and the line goes on its bottom edge. Otherwise the line goes 1
        ' pixel above the target row's top edge.
        Dim dropOnEmptyArea As Boolean = (DropTargetRowHandle = view.DataRowCount)
        Dim viewInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = TryCast(view.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        Dim ri As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridRowInfo = viewInfo.GetGridRowInfo(If(dropOnEmptyArea, DropTargetRowHandle - 1, DropTargetRowHandle))
        If ri Is Nothing Then
            Return
        End If

        Dim p1, p2 As Point
        If dropOnEmptyArea Then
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
    ''' <summary>
    ''' Copy-lines and cancel-pending actions are offered only when the focused row has a reference
    ''' value, so empty or new rows hide them.
    ''' </summary>
    Private Sub GridDetallesView_Click(sender As Object, e As EventArgs) Handles GridDetallesView.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If IsNothing(GridDetallesView.GetFocusedRowCellValue("strReferencia")) Then
            CtlBarraMtoGestion1.aceAnularPend.Visible = False
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CtlBarraMtoGestion1.aceAnularPend.Visible = True
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The action depends on the column that holds focus when the double-click happens.
    ''' </summary>
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles GridDetallesView.DoubleClick
        Select Case GridDetallesView.FocusedColumn.FieldName
            ' Opens the returns dialog for this document with its header and line table names. The
            ' lines are reloaded afterwards because the dialog can change them, and this happens
            ' in every mode, including query.
            Case "imgDevAlq"
                Dim frmDevol As New frmDevolArticulos
                frmDevol.sNumAlbaran = txtNumeroDoc.Text
                frmDevol.sTabla = "AlbClientes"
                frmDevol.sTablaCon = "ConAlbClientes"
                frmDevol.sIdLineaCon = "nIdConAlbCliente"
                frmDevol.sNombre = slueNombre.Text
                frmDevol.nCodigo = txtCodigo.EditValue
                frmDevol.bAlquiler = chkAlquiler.Checked
                frmDevol.ShowDialog()
                frmDevol.Dispose()
                MostrarDetalles()
            ' Editing line groups is blocked in query mode. The dialog gets the focused row
            ' handle, its line id and this form as caller.
            Case "imgGrupoRef"
                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
                Dim frmGruposRefDocu As New frmGruposRefDocu
                frmGruposRefDocu.nRow = GridDetallesView.FocusedRowHandle
                frmGruposRefDocu.nIdLinea = GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "nIdConAlbCliente")
                frmGruposRefDocu.sIdLinea = "nIdConAlbCliente"
                frmGruposRefDocu.sTabla = "ConAlbClientes"
                frmGruposRefDocu.sNumDoc = txtNumeroDoc.Text
                frmGruposRefDocu.sNomCampo = "strNumAlbaran"
                frmGruposRefDocu.frmQueLLama = Me
                frmGruposRefDocu.CargaGrupos()
                frmGruposRefDocu.ShowDialog()
                frmGruposRefDocu.Dispose()

            ' Availability is checked only for rental documents and never for the "." reference.
            ' It uses the line's reference and its start and end dates.
            Case "imgNoDisponibles"
                If GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                If chkAlquiler.Checked = False Then Exit Sub
                frmDisponibilidadMultiAlmacen.AnalizarDisponibilidadReferencia(GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "strReferencia"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaInicio"), GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                frmDisponibilidadMultiAlmacen.ShowDialog()
        End Select

    End Sub
    ''' <summary>
    ''' eCol, eRow and nRowMultiple keep the last focused column and row for other handlers of this
    ''' form, which read them instead of asking the view.
    ''' </summary>
    Private Overloads Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles GridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub
    Private Overloads Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub
    ''' <summary>
    ''' A row click also sets nRowMultiple, which the focus change alone does not update.
    ''' </summary>
    Private Overloads Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
    End Sub

#End Region
End Class
