' Prepares the general settings screen when it loads. It first initialises the form, loads the
' settings into its controls, shows the company image stored in the ConfiguracionGeneral row with
' Id 1 and applies defaults, all before checking the connection. With an open connection it then
' fills the series, document-type, CRM-group and event lookups and loads the settings again into
' the filled controls. It ends by presetting series "A" and the current year.
Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each editor here is paired with the GridView declared right after it, and the load handler
    ''' passes both to the same loader call; slueCambioGrupos is the exception, pairing with
    ''' slueGruposView.
    ''' </summary>
    Public WithEvents slueEventoCalenNotas As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoCalenNotasView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueEtapaCalenNotas As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapaCalenNotasView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueCambioEtapaCobrado As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueCambioEtapaCobradoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueEtapaAvisoEmail As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapaAvisoEmailView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueCambioGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LabelControl181 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueEtapaDiaTrabajo As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapaDiaTrabajoView As DevExpress.XtraGrid.Views.Grid.GridView

    Private Sub frmConfiGeneral_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")
        CargarControlesConfiGen()
        picImgEmpresa.Image = CType(objFunciones.Vinculo("ConfiguracionGeneral", "imgFoto", "Id", "1", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, ""), System.Drawing.Image)
        CargarValoresDefecto()
        txtClaveAdmin.Focus()

        ' With a closed connection the handler stops here, so the lookups stay empty, cboTipo gets
        ' no items, and slueSerie and txtAño keep whatever the earlier calls left.
        If Conexion.State = ConnectionState.Closed Then
            Exit Sub
        End If


        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        cboTipo.Properties.Items.Add("PRESUPUESTO")
        cboTipo.Properties.Items.Add("PEDIDO")
        cboTipo.Properties.Items.Add("ALBARÁN")
        cboTipo.Properties.Items.Add("FACTURA")

        objSlueGrid.CargarGruposCRM(slueCambioEtapaCobradoView, slueCambioEtapaCobrado)
        objSlueGrid.CargarGruposCRM(slueEtapaCalenNotasView, slueEtapaCalenNotas)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueCambioGrupos)
        objSlueGrid.CargarEventos(slueEventoCalenNotasView, slueEventoCalenNotas)
        objSlueGrid.CargarGruposCRM(slueEtapaDiaTrabajoView, slueEtapaDiaTrabajo)
        objSlueGrid.CargarGruposCRM(slueEtapaAvisoEmailView, slueEtapaAvisoEmail)

        ' The year is cleared to 0 before the second settings load and is only set to the current
        ' four-digit year at the end, so that last line decides the year shown.
        txtAño.EditValue = 0
        CargarControlesConfiGen()

        ' Only these two CifEmp values enable chkRendalinWeb here. For any other company this code
        ' leaves the control as it was.
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            Case "B00000001", "B00000002"
                chkRendalinWeb.Enabled = True
        End Select


        ' Text and EditValue are both set to "A" so the lookup both displays and holds the same
        ' series.
        slueSerie.Text = "A"
        slueSerie.EditValue = "A"
        txtAño.EditValue = Format(Now, "yyyy")

    End Sub

End Class
