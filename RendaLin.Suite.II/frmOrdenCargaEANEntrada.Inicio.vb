' Loads and prepares a barcode entry form for an order. On load it applies the form's saved
' settings and fills the user and warehouse lookups. It wires the search control to GridAlquilado
' and, when sNumPedido is set, shows who collected the linked event and, for a single delivery
' note, that note with a print button. It then calls CargarOrdenAlquilada, CrearDependencia and
' FaltanPorleer in that order. Focus goes back to txtCodBarras on load and on every activation so
' scanning can start at once.
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents DigitalBackgroundLayerComponent2 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmaDelegacion As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueAlmaDelegacionView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents htmlContentPopup As DevExpress.XtraEditors.HtmlContentPopup

#Region "Declaraciones"
    ''' <summary>
    ''' Declared WithEvents so this class can handle its events; it starts as Nothing.
    ''' </summary>
    WithEvents dep As SqlClient.SqlDependency = Nothing
    Dim Eventos As New List(Of cEventos)

#End Region
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    Private Sub frmOrdenCargaEANEntrada_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so the cursor always returns to the
        ' barcode box.
        txtCodBarras.Focus()
    End Sub

    Private Sub frmOrdenCargaEANEntrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Carga los parametros de configuracion de cada formulario
        '-------------------------------------------------------------------
        objFunciones.InicializaForm(Me, "")
        '-------------------------------------------------------------------
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)

        objBuscarGrid.InicializaControlBuscar(GridAlquilado, GridAlquiladoView, Me.Name, ctlBuscar, True)

        ' Set after CargarUsuarios so the lookup already holds the user list when the current user
        ' is selected.
        slueUsuario.EditValue = objFunciones.UsuarioNum

        If objConfiguracion.struConfiGeneral.AutoCodBarraslote = True Then
            chkLotesAso.Checked = True
        End If

        ' The collection and delivery note details are only filled when an order number is
        ' present.
        If Not sNumPedido = "" Then
            Dim numEvento As Long = objFunciones.Vinculo("PedClientes", "numIdEvento", "strNumPedido", sNumPedido, 1, 0, "")
            Dim Retirado As String = objFunciones.Vinculo("CRM_Eventos", "strRetiradoPor", "numID", numEvento, 0, 1, "")
            ' When no name is stored, lblRetiradoPor keeps its designed text and no phone lookup
            ' is made.
            If Not Retirado = "" Then
                Retirado = "Retirado por: " & Retirado
                Retirado = Retirado & "    Tel: " & objFunciones.Vinculo("CRM_Eventos", "strTelRetira", "numID", numEvento, 0, 1, "")
                lblRetiradoPor.Text = Retirado
            End If

            Dim sqlAlbaran As String, tablaAlb As DataTable, rowAlb As DataRow
            ' Single quotes are doubled so the order number stays inside the SQL string literal.
            sqlAlbaran = "SELECT DISTINCT strNumAlbaran FROM ConAlbClientes WHERE sNumPedido='" & sNumPedido.Replace("'", "''") & "' "
            tablaAlb = objFunciones.LlenarDataTable(sqlAlbaran)
            If tablaAlb.Rows.Count > 0 Then
                rowAlb = tablaAlb.Rows(0)
                ' Only exactly one distinct delivery note shows its number and the print button;
                ' zero or several leave them hidden.
                If tablaAlb.Rows.Count = 1 Then
                    lblNumAlbaran.Text = rowAlb.Item("strNumAlbaran")
                    lblNumAlbaran.Visible = True
                    lblInfoAlb.Visible = True
                    cmdImprimir.Visible = True
                End If
            End If

        End If

        objSlueGrid.CargarAlmacen(slueAlmaDelegacionView, slueAlmaDelegacion, "")
        slueAlmaDelegacion.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV

        clsColorearRejilla = New clsEventosBANDEDGRID(Me.GridAlquiladoView, False)

        Call CargarOrdenAlquilada()
        Call CrearDependencia()
        Call FaltanPorleer()

        bCopiarEan = objFunciones.Vinculo("ConfiguracionUsuarios", "bCopiarEan", "numIdUsuario", objFunciones.UsuarioNum, 0, 3, "")

        ' Pending window messages are processed before focusing the barcode box.
        Application.DoEvents()

        txtCodBarras.Focus()
    End Sub

End Class
