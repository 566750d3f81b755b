' Partial form class that declares editor fields for totals, discounts, weights and text styling,
' sets a grid background image and drives activation and closing. On each activation, the mode of
' CtlBarraMtoGestion1 decides the path: prompt for a supplier, refresh details and totals, or
' reload the document. The bNoActivatedForm and bNoCerrar flags can suppress activation work and
' block closing.
Imports System.Drawing

Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls

Imports RendaLin.clsLineaPedProve
Imports System.ComponentModel
Imports DevExpress.ExpressApp.Layout
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in this class can attach to
    ''' their events.
    ''' </summary>
    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalIva As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalRe As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaseImponible As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpDtoComercial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDtoMaterial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorDtoComerial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpBruto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Public WithEvents txtImpTotalesp As DevExpress.XtraEditors.TextEdit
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

    Dim modifiedCells As New List(Of GridCell)

    ''' <summary>
    ''' InitializeComponent must run first because it creates GridDetallesView, which the background
    ''' helper wraps.
    ''' </summary>
    Sub New()

        ' Llamada necesaria al diseñador.
        InitializeComponent()

        ' Only the Calmness and Sharpness palettes create a helper, and at most one of the two
        ' checks can match. Under any other palette this constructor leaves _biHelper unassigned.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            _biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.BLANCO, ContentAlignment.BottomRight)
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            _biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.gris, ContentAlignment.BottomRight)
        End If
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, so bNoActivatedForm lets callers skip
    ''' this refresh.
    ''' </summary>
    Private Sub frmPedidosProve_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Exit Sub

        ' With no document number in ALTAS mode and no name chosen yet, the Proveedores list is
        ' loaded into slueNombre and its popup is opened so a supplier is picked first.
        If Me.txtNumeroDoc.Text = "" Then
            If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And Me.slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(Me.slueViewNombre, Me.slueNombre, "Proveedores", "numCdProveedor", False)
                Me.slueNombre.ShowPopup()
            End If
        Else
            ' Outside CONSULTAS, details, totals and the document button are rebuilt from the
            ' form's current data. In CONSULTAS, the document number is first placed in the shared
            ' search key and then CargarDocumento is called.
            If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                MostrarDetalles()
                MostrarTotales()
                ComprobarBotonDoc()
            Else
                If txtNumeroDoc.Text <> "" Then
                    Funciones.clsFunciones.sItemBuscarKeyDown = Me.txtNumeroDoc.Text
                    CargarDocumento()
                End If
            End If
            NotificacionesBarra()
            Me.txtNumero.Focus()
        End If

    End Sub

    ''' <summary>
    ''' After closing, the grid's active filter, its recent-filter list and its find-panel text are
    ''' cleared.
    ''' </summary>
    Private Sub frmPedidosProve_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Me.GridDetallesView.ActiveFilterString = ""
        Me.GridDetallesView.MRUFilters.Clear()
        Me.GridDetallesView.FindFilterText = ""

    End Sub

    ''' <summary>
    ''' Closing and FormClosing both honour bNoCerrar, so when that flag is set the close is
    ''' cancelled here and FormClosing does nothing.
    ''' </summary>
    Private Sub frmPedidosProve_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        e.Cancel = bNoCerrar
    End Sub

    ''' <summary>
    ''' For ALTAS with no rows, Cancelar runs and the form closes whatever it returns. For ALTAS
    ''' with rows, the close is cancelled when Cancelar returns True. For EDITAR with rows,
    ''' Validar(False) runs and the close continues. EDITAR with no rows and CONSULTAS close with no
    ''' action.
    ''' </summary>
    Private Sub frmPedidosProve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If bNoCerrar Then
            Exit Sub
        End If
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" And Me.GridDetallesView.RowCount = 0 Then
                Cancelar()
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And Me.GridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And Me.GridDetallesView.RowCount > 0 Then
                Validar(False)
                Exit Sub
            Else

            End If

        Else

        End If
    End Sub

End Class
