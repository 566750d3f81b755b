Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Funciones

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit

    Private modifiedCells As New List(Of GridCell)
    Private bPrimeraVez As Boolean = False
    Private dtDispo As New DataTable
#Region " Eventos del Formulario "

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        'EL MODO BIMAGEN DEPENDE DEL SKIN ELEGIDO.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me._biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.BLANCO, ContentAlignment.BottomRight)
        End If
        ' Both checks test the same palette name, so at most one helper is created, and _biHelper
        ' stays Nothing for any other skin.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me._biHelper = New BackgroundImageHelper(GridDetallesView, My.Resources.gris, ContentAlignment.BottomRight)
        End If

    End Sub

    Private Sub frmAlbaranesProve_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' This flag skips all reloading on activation, including opening the supplier picker.
        If bNoActivatedForm = True Then Return

        'CUANDO EL ITEM A TRATAR ES NULO, INDICA QUE VIENE DE UNA OPERACIÓN DE NAVEGACIÓN.
        If txtNumeroDoc.Text = "" Then
            'ES POSIBLE QUE ESTÉ CONTROLANDO UN ALTA, CON LO CUAL DEBO SI O SI MIRAR SI EL ITEM ES NULO O NO.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then

                'Cargamos Proveedores Siempre como Fijo.
                modInicio.objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

                'ABRO EL COMBO PARA INICIAR EL ALTA
                Me.slueNombre.ShowPopup()

            End If
        Else
            ' Consultation mode reloads the whole document, while the other modes only refresh
            ' lines and totals, so unsaved edits are not overwritten.
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                'EN EL CASO DE ESTAR EN CONSULTAS, CUANDO PASE AL GESTOR NO DISPONDRÉ DE LA INFROMACIÓN
                'DE LA VARIABLE GLOBAL sItemBuscarKeyDown, ASÍ QUE LA IGUALO AL VALOR QUE CONTIENE EL TXTNUMERODOC.
                If txtNumeroDoc.Text <> "" Then
                    ' This must be assigned before CargarDocumento so the load uses the number
                    ' currently on screen.
                    clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                    CargarDocumento()
                End If
            Else
                'EN CASO DE MODO EDITAR, CUANDO CAMBIO DE PESTAÑA
                MostrarDetalles()
                'CARGAR LOS TOTALES DE LOS DETALLES.
                MostrarTotales()
                ' This runs after the lines and totals are refreshed, so the document button
                ' reflects the current state.
                ComprobarBotonDoc()
            End If
            ' Notifications and focus are only updated when a document number exists, which skips
            ' new notes still waiting for a supplier.
            NotificacionesBarra()
            txtNumero.Focus()
        End If


    End Sub

    ''' <summary>
    ''' While bNoCerrar is set, the close is cancelled here, and FormClosing returns early without
    ''' running Cancelar or Validar.
    ''' </summary>
    Private Sub frmAlbaranesProve_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        e.Cancel = bNoCerrar
    End Sub

    Private Sub frmAlbaranesProve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If bNoCerrar = True Then Return

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then
                ' A new note with no lines is discarded and the form always closes, because
                ' Cancelar's result is ignored here.
                Cancelar()
                Return
            Else
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount > 0 Then
                    ' With lines already added, Cancelar's return value decides whether the close
                    ' goes ahead, so the user can keep the new note open.
                    e.Cancel = Cancelar()
                    Return
                Else
                    If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And GridDetallesView.RowCount > 0 Then
                        ' The close is never cancelled here whatever Validar does, because
                        ' e.Cancel is left untouched on this path.
                        Validar(False)
                    Else
                        ' Edit mode with no lines, or any other mode, closes without cancelling or
                        ' validating.
                        Return
                    End If
                End If
            End If
        Else
            Return
        End If
    End Sub

#End Region

End Class
