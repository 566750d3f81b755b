' Runs a repair-order form. On load it prepares the shared helpers, fills the lookup editors, puts
' the toolbar into "CONSULTAS" mode and lists pending orders in the search panel. A document
' number is passed through the shared sItemBuscarKeyDown value: Activated and the Enter key in the
' number box both set it before calling CargarDocumento. Whether closing is cancelled is decided
' by ControlForm on the validation provider.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Office.Utils
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars.Navigation

Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports Funciones.clsFunciones

Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents CtlBarraMto As ctlBarraMtoFicheros
    Public WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl

    Dim sTipoDoc As String = "Ordenes Reparación"
    Dim sTabla As String = "OrdenReparacion"
    Dim sNombreCampoDoc As String = "strNumOrden"
    Dim sNombreContador As String = "ORDENREPARACION"
    Dim sNombreDocIncidencia As String = "ORDENREPARACION"
    ''' <summary>
    ''' Holds grid cells identified by row handle and column; CellExists searches it.
    ''' </summary>
    Dim modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Does a linear search and returns True only if a stored cell has the same row handle and the
    ''' very same column object, since Is compares references.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim existingCell As DevExpress.XtraGrid.Views.Base.GridCell = modifiedCells.Where(Function(cell) cell.RowHandle = sourceRowIndex AndAlso cell.Column Is col).FirstOrDefault()
        Return existingCell IsNot Nothing
    End Function

    Private Sub frmSAT_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus is set before the bNoActivatedForm check, so the search box is focused even when
        ' the rest is skipped.
        CtlBusquedas1.scBuscar.Focus()
        If bNoActivatedForm Then Exit Sub
        CtlBarraMto.aceUtilidades.Visible = False


        ' Copies a pending search value into the number box, so a number set elsewhere is loaded
        ' on the next activation.
        If sItemBuscarKeyDown <> "" Then txtNumeroDoc.EditValue = sItemBuscarKeyDown
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' In consult mode, a filled number box becomes the search key and the form switches to
            ' page 1 after loading. Otherwise focus goes to the search box on page 0 or to
            ' txtCodigo on other pages.
            If txtNumeroDoc.EditValue <> "" Then
                sItemBuscarKeyDown = txtNumeroDoc.EditValue
                CargarDocumento()
                NavigationMAIN.SelectedPageIndex = 1
            Else
                If sItemBuscarKeyDown <> "" Then
                    CargarDocumento()
                Else
                    If NavigationMAIN.SelectedPageIndex = 0 Then
                        CtlBusquedas1.scBuscar.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If
            End If
        End If


    End Sub

    Private Sub frmSAT_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The form stays open whenever ControlForm returns True.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub frmSAT_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me)
        ' Scrolling is added only when the user configuration enables it.
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        objFunciones.BorrarPantalla(Me)

        objBuscarGrid.InicializaControlBuscar(grdReparaciones, grdReparacionesView, Me.Name, scBuscar)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)
        objSlueGrid.CargarReferencias(slueRefView, slueRef)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes")
        ' The supplier lookup is keyed on numCdProveedor rather than the default key.
        objSlueGrid.CargarCliPro(slueViewProveedor, slueProveedor, "Proveedores", "numCdProveedor", True)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)
        ' The invoice series lookup is limited by the WHERE clause to rows with bolAlquiler=0.
        objSlueGrid.CargarSeries("SeriesCli", slueSerieFacView, slueSerieFac, " WHERE bolAlquiler=0 ")

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReparacionesView)

        ' Activated and the Enter handler act only while the bar is in this mode.
        CtlBarraMto.ModoBarra = "CONSULTAS"

        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Realizado")
        cboEstado.Properties.Items.Add("S.A.T.")
        ' Set after the items are added, so the text matches one of the three entries.
        cboEstado.Text = "Pendiente"

        ' With UtilEan off, the barcode and serial-number controls are hidden together.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            slueEan.Visible = False
            lblCodBar.Visible = False
            lblNSerie.Visible = False
            txtNumSerie.Visible = False
        End If

        CargarOrdenesPendientes("")

        CtlBusquedas1.lblInfoDoc.Text = "     ORDENES DE REPARACIÓN PENDIENTES"
        ' A second search setup, this one for the pending-orders grid in the search panel.
        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar)

        CtlBusquedas1.cmdTodoSat.Visible = True
    End Sub

    Private Sub txtNumero_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMto.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            ' Builds the number from series, year and number, then stores it in the same shared
            ' value that Activated reads.
            Dim sd = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            sItemBuscarKeyDown = sd
            CargarDocumento()
        End If
    End Sub

    Private Sub slueSerie_Popup(sender As Object, e As System.EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

End Class
