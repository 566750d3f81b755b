' Sets up and drives a representatives maintenance form split across partial class files. Load
' puts the maintenance bar in "CONSULTAS" mode, fills the lookup editors and the search grid, and
' disposes three bar actions. Activated then uses that mode and the shared
' clsFunciones.sItemBuscarKeyDown value to decide whether to load a record into the detail page or
' only place focus.
Imports Funciones

Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit

    Public WithEvents CtlBarraMto As ctlBarraMtoFicheros
    Public WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Public WithEvents CtlBuscarDoc As DevExpress.XtraEditors.SearchControl
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView

    Dim lSql As String = ""
    Dim sTabla As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmRepresentantes_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()
        ' When bNoActivatedForm is set, only the search focus above happens and the pending shared
        ' code is ignored.
        If bNoActivatedForm Then
            Exit Sub
        End If
        If clsFunciones.sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = clsFunciones.sItemBuscarKeyDown
        End If
        ' Outside consultation mode, the shared code is still copied into txtCodigo, but no record
        ' is loaded.
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            Exit Sub
        End If
        ' A nonzero code is written back to the shared value and page 1 is shown before
        ' CargarDocumento runs. CInt turns a Nothing value into 0, which falls to the else branch.
        If CInt(txtCodigo.EditValue) <> 0 Then
            clsFunciones.sItemBuscarKeyDown = txtCodigo.EditValue
            NavigationMAIN.SelectedPageIndex = 1
            CargarDocumento()
        Else
            If clsFunciones.sItemBuscarKeyDown <> "" Then
                CargarDocumento()
            Else
                ' With no code at all, focus follows the visible page: the search box on page 0,
                ' the code field otherwise.
                If NavigationMAIN.SelectedPageIndex = 0 Then
                    CtlBusquedas1.scBuscar.Focus()
                Else
                    txtCodigo.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub frmRepresentantes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' PARA REDIMENSIONAR EL FORMULARIO

        objFunciones.InicializaForm(Me, "")

        ' This is set during Load, before the form is first activated, so the first activation
        ' takes the consultation branch.
        CtlBarraMto.ModoBarra = "CONSULTAS"

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, 1234567890L, "Representante", "BancosRepresentantes")
        dtFechaMuestra.EditValue = Now

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        ' LOOKUP DE ALMACENES.
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        ' LOOKUP DE REFERENCIAS FINALES.
        objSlueGrid.CargarReferencias(slueRefView, slueRef, "")

        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)

        ' CARGAMOS EL FICHERO DE REPRESENTANTES.
        CargarFicheroRepresentantes("")

        CtlBusquedas1.lblInfoDoc.Text = "     FICHA COMERCIALES"

        objBuscarGrid.InicializaControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)

        objBuscarGrid.CargaConfiguracionPosicionColGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView)

        CtlDocumentosII1.pcPro.Visible = False

        CtlMovimientos1.pcPro.Visible = False

        clsColorearRejilla = New clsEventosBANDEDGRID(grdMuestrasView, False)

        ' These three actions are disposed last, after every lookup and grid has been configured.
        CtlBarraMto.aceDuplicar.Dispose()
        CtlBarraMto.aceRentabilidad.Dispose()
        CtlBarraMto.aceUtilidades.Dispose()

    End Sub

End Class
