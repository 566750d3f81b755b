' Supplier-invoice form logic that handles the form's lifecycle and its detail grid. The mode of
' CtlBarraMtoGestion1.ModoBarra ("CONSULTAS", "ALTAS" or "EDITAR") drives most branches. Load
' prepares the controls and starts in "CONSULTAS". Each activation either prompts for a supplier
' on a new invoice or refreshes the shown document. Closing cancels or validates the pending
' entry. The Delete key on the grid removes the selected lines.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Funciones

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtIVAesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtREesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBIesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoTRANSesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoPEResp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoMATesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkUtilPREesp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkTachado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSubrayado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkItalica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkNegrita As DevExpress.XtraEditors.CheckEdit
    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' The grid background image is set only for the "Calmness" and "Sharpness" palettes; under any
    ''' other palette _biHelper is not assigned here.
    ''' </summary>
    Sub New()

        InitializeComponent()

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            _biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.BLANCO, ContentAlignment.BottomRight)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            _biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.gris, ContentAlignment.BottomRight)
        End If

    End Sub

    Dim modifiedCells As New List(Of GridCell)
    Dim bPrimeraVez As Boolean = False

    Private Sub frmFacturasProve_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' When bNoActivatedForm is set, activation does nothing, so no refresh or reload happens.
        If bNoActivatedForm Then Exit Sub

        ' An empty document number means no document is loaded yet.
        If txtNumeroDoc.Text = "" Then

            ' Only a new entry with no supplier chosen loads the supplier list into the search
            ' lookup and opens its popup, so the user picks a supplier first.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

                slueNombre.ShowPopup()
            End If
        Else
            ' Outside "CONSULTAS" the lines, totals and document button are rebuilt from the
            ' form's current state. In "CONSULTAS" the document is reloaded instead, with its
            ' number first placed in clsFunciones.sItemBuscarKeyDown before CargarDocumento runs.
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                MostrarDetalles()
                MostrarTotales()
                ComprobarBotonDoc()
            Else
                If txtNumeroDoc.Text <> "" Then
                    clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                    CargarDocumento()
                End If
            End If
            NotificacionesBarra()

            ' Due dates are recalculated only while the third page (index 2) of the detail frame
            ' is showing.
            If NavigationFrameDetalle.SelectedPageIndex = 2 Then
                VerVencimientos(False)
            End If

            txtNumero.Focus()
        End If
    End Sub

    Private Sub frmFacturasProve_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        ' Clears the active filter, the recent-filter list and the find text of the detail grid
        ' view when the form closes.
        GridDetallesView.ActiveFilterString = ""
        GridDetallesView.MRUFilters.Clear()
        GridDetallesView.FindFilterText = ""

    End Sub

    Private Sub frmFacturasProve_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'ESTE EVENTO INDICA AL FORMULARIO SI SE CIERRA EN CASO DE SER HIJO DE UN hMDI O NO
        e.Cancel = bNoCerrar
    End Sub

    Private Sub frmFacturasProve_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If bNoCerrar Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            ' A new entry with no lines is discarded and the close goes ahead whatever Cancelar
            ' returns.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then 'cancelar alta sin registros
                Cancelar()
                Exit Sub
            End If
            ' A new entry with lines stays open when Cancelar returns True, because its result
            ' becomes e.Cancel.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount > 0 Then 'alta con registros
                e.Cancel = Cancelar()
                Exit Sub
            End If
            ' An edited invoice with lines is validated on close; the close itself is never
            ' cancelled on this path.
            If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                Validar(False)
            Else
            End If
        Else
        End If

    End Sub

    Private Sub frmFacturasProve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            'Esto ajusta automaticamente la altura del Xtrascroll y el movimiento del Mousescroll
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If

        objFunciones.InicializaForm(Me, "")

        objFunciones.BorrarPantalla(Me)

        objBuscarGrid.InicializaControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscarDetalles, True)
        InicializaValoresForm()

        SeleccionMultiple = New clsSeleccionMultipleGrid(GridDetallesView)
        SeleccionMultiple.bMultiSele = True
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        autoScrollHelper = New AutoScrollHelper(GridDetallesView)

        ' The counter is looked up by the name "FACTURACOMPRAS" followed by the year field
        ' converted to Integer, so each year has its own last-number counter.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", "A", "NomTabla", "FACTURACOMPRAS" & CType(txtAño.EditValue, Integer), NumTipoDato.Cadena, NumTipoDato.Numero, ""))

        ' The form always opens in query mode; the activation and closing logic rely on this
        ' starting state.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        ' The retention fields of the VAT summary are removed, so no retention is shown on this
        ' form.
        CtlResumenIva1.txtImpRetencion.Dispose()
        CtlResumenIva1.txtPorRetencion.Dispose()
        CtlResumenIva1.lblRetencion.Dispose()

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            ' With SoloDocusUsu set, the previous and next record buttons are removed.
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If

        'este componente no lo necesito
        CtlBarraMtoGestion1.aceDisponibilidad.Dispose()

    End Sub


    Private Sub GridDetalles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridDetalles.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete is ignored on an empty grid and in query mode.
            If GridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
            Call EliminarLineasSeleccionadas()
            ' On a new entry where every line has been deleted, nbCliPro is shown again.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then nbCliPro.Visible = True
        End If
    End Sub

End Class
