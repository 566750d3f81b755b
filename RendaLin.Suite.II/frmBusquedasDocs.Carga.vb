' Sets up a document search window whose captions, colours and grid depend on two shared strings,
' sTipoDoc and ssTipoComprasVentas. On load, the form is initialised, captions and accent colours
' are chosen per document type, and the grid is registered with objBuscarGrid under a key built
' from both strings. Price columns are hidden for users whose configuration forbids seeing prices.
' A toolbar element toggles grid editing, and a separate routine fills IniCtlDoc with client-side
' table and field names.
Imports Auxiliares.Constantes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The caption always names what the next click will do: "Activar" while the grid is read-only,
    ''' "Desactivar" while it is editable.
    ''' </summary>
    Private Sub cmdEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdEditarRejilla.ElementClick
        If BandedGridView1.Editable = True Then
            BandedGridView1.OptionsBehavior.Editable = False
            cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Else
            cmdEditarRejilla.Caption = "Desactivar Modo Edición Rejilla"
            BandedGridView1.OptionsBehavior.Editable = True
        End If
    End Sub

    Private Sub frmBuscarDocsNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' Only the Sharpness palette switches the three check box captions to white; other
        ' palettes keep their default text colour.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            chkPendientes.Properties.Appearance.ForeColor = Color.White
            chkArchivados.Properties.Appearance.ForeColor = Color.White
            chkVinculos.Properties.Appearance.ForeColor = Color.White
        End If

        BandedGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        GridControl.EmbeddedNavigator.Visible = True

        ' Each type sets the pending filter caption, the new-document caption and one accent
        ' colour shared by the colour strip and the button hover. "Ventas" gets Gold, LimeGreen,
        ' Red or LightBlue, and any other side value gets Goldenrod, Green, Maroon or RoyalBlue.
        ' An unmatched sTipoDoc leaves the designer defaults.
        Select Case sTipoDoc
            Case "Presupuestos"
                chkPendientes.Text = "Pendietes de Realizar Pedido"
                nbNuevo.Caption = "NUEVO PRESUPUESTO"
                If ssTipoComprasVentas = "Ventas" Then
                    lblColorDoc.BackColor = Color.Gold
                    nbNuevo.AppearanceHovered.BackColor = Color.Gold
                    nbNuevo.AppearanceHovered.ForeColor = Color.Black
                Else
                    lblColorDoc.BackColor = Color.Goldenrod
                    nbNuevo.AppearanceHovered.BackColor = Color.Goldenrod
                    nbNuevo.AppearanceHovered.ForeColor = Color.Black
                End If
            Case "Pedidos"
                chkPendientes.Text = "Pendietes de Realizar Albarán"
                nbNuevo.Caption = "NUEVO PEDIDO"
                If ssTipoComprasVentas = "Ventas" Then
                    lblColorDoc.BackColor = Color.LimeGreen
                    nbNuevo.AppearanceHovered.BackColor = Color.LimeGreen
                    nbNuevo.AppearanceHovered.ForeColor = Color.Black
                Else
                    lblColorDoc.BackColor = Color.Green
                    nbNuevo.AppearanceHovered.BackColor = Color.Green
                    nbNuevo.AppearanceHovered.ForeColor = Color.Black
                End If
            Case "Albaranes"
                chkPendientes.Text = "Pendietes de Realizar Factura"
                nbNuevo.Caption = "NUEVO ALBARÁN"
                If ssTipoComprasVentas = "Ventas" Then
                    lblColorDoc.BackColor = Color.Red
                    nbNuevo.AppearanceHovered.BackColor = Color.Red
                    nbNuevo.AppearanceHovered.ForeColor = Color.Black
                Else
                    lblColorDoc.BackColor = Color.Maroon
                    nbNuevo.AppearanceHovered.BackColor = Color.Maroon
                End If
            Case "Facturas"
                ' The other types' pending filters point at the next document in the chain
                ' (pedido, albarán, factura); invoices have no next document here, so the check
                ' box is hidden.
                chkPendientes.Visible = False
                nbNuevo.Caption = "NUEVA FACTURA"
                If ssTipoComprasVentas = "Ventas" Then
                    lblColorDoc.BackColor = Color.LightBlue
                    nbNuevo.AppearanceHovered.BackColor = Color.LightBlue
                    nbNuevo.AppearanceHovered.ForeColor = Color.Black
                Else
                    lblColorDoc.BackColor = Color.RoyalBlue
                    nbNuevo.AppearanceHovered.BackColor = Color.RoyalBlue
                End If
        End Select

        ' The tag and the search key are the same concatenation, so "Pedidos" with "Ventas" gives
        ' "PedidosVentas", and each type and side pair gets a distinct key.
        GridControl.Tag = sTipoDoc & ssTipoComprasVentas
        objBuscarGrid.InicializaControlBuscar(GridControl, BandedGridView1, sTipoDoc & ssTipoComprasVentas, scBuscar, True)
        ' The column layout is loaded only after the grid has been registered with the search
        ' control under that key.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridControl, BandedGridView1)

        ' Columns(name) yields Nothing for an unknown field name, so every name below must exist
        ' in the view. numTotalImporte, numTotalIva and numBIesp are hidden for every type, plus
        ' the one total column matching sTipoDoc.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            BandedGridView1.Columns("numTotalImporte").Visible = False
            BandedGridView1.Columns("numTotalIva").Visible = False
            Select Case sTipoDoc
                Case "Presupuestos"
                    BandedGridView1.Columns("numTotalPresupuesto").Visible = False
                Case "Pedidos"
                    BandedGridView1.Columns("numTotalPedido").Visible = False
                Case "Albaranes"
                    BandedGridView1.Columns("numTotalAlbaran").Visible = False
                Case "Facturas"
                    BandedGridView1.Columns("numTotalFactura").Visible = False
            End Select
            BandedGridView1.Columns("numBIesp").Visible = False
        End If

        ' Focus goes to the search box after all grid setup is done.
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' For each stage (Pre, Ped, Alb, Fac), this sets a header table, a lines table prefixed Con
    ''' and that table's line id field. It then sets the client name and code fields, the price
    ''' field and VtosClientes.
    ''' </summary>
    Private Sub CargarConfiVinculosClientes()
        IniCtlDoc.sTablaPre = "PreClientes"
        IniCtlDoc.sTablaConPre = "ConPreClientes"
        IniCtlDoc.sIdLineaPre = "nIdConPreCliente"
        IniCtlDoc.sTablaPed = "PedClientes"
        IniCtlDoc.sTablaConPed = "ConPedClientes"
        IniCtlDoc.sIdLineaPed = "nIdConPedCliente"
        IniCtlDoc.sTablaAlb = "AlbClientes"
        IniCtlDoc.sTablaConAlb = "ConAlbClientes"
        IniCtlDoc.sIdLineaAlb = "nIdConAlbCliente"
        IniCtlDoc.sTablaFac = "FacClientes"
        IniCtlDoc.sTablaConFac = "ConFacClientes"
        IniCtlDoc.sIdLineaFac = "nIdConFacCliente"
        IniCtlDoc.sNombreCampoCliPro = "strNomCliente"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdCliente"
        IniCtlDoc.sNombrePrecio = "numPrecio"
        IniCtlDoc.sTablaVtos = "VtosClientes"
    End Sub

End Class
