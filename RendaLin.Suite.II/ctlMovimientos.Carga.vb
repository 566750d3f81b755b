' Sets up a banded grid that lists purchase or sales documents and their lines. On load it
' connects the search box to the grid and attaches a row-colouring handler to each banded view.
' Two routines point the shared IniCtlDoc settings at either the customer or the supplier tables.
' They write the same fields, so whichever ran last decides which tables are used. Two functions
' build column layouts whose captions and fields depend on ssTipoComprasVentas, the document kind
' and the field names passed in.
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.Utils
Imports DevExpress.XtraGauges.Core.Model
Imports Funciones
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.ListBoxControl
Imports Informes

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Declared WithEvents so that methods of the class can handle this view's events through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents GridVtosViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents lblCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblPro As DevExpress.XtraEditors.LabelControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ctlMovimientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Links the search control scBuscar to BandedGridView1, using "ctlMovimientos" as the key
        ' string and False as the last option.
        objBuscarGrid.InicializaControlBuscar(GridControl,
                                              BandedGridView1, "ctlMovimientos", scBuscar, False)

        ' The loop variable is typed as BandedGridView, so every view in the collection must be
        ' banded. A view of any other type makes the implicit cast inside For Each throw
        ' InvalidCastException.
        For Each gvGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In GridControl.ViewCollection

            ' The field is reassigned on each pass, so once the loop ends it refers only to the
            ' handler built for the last view.
            clsColorearRejilla = New clsEventosBANDEDGRID(gvGridView, False)

        Next

        ' Only the main view loses its vertical lines; any other views in the collection keep
        ' their own setting.
        BandedGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

    End Sub

    ''' <summary>
    ''' Covers four document stages: quote (Pre), order (Ped), delivery note (Alb) and invoice
    ''' (Fac). Each stage gets a header table, a matching "Con" line table and the name of that line
    ''' table's id column. It also sets the party name, party code and price fields, plus the
    ''' due-dates table (Vtos).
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

    ''' <summary>
    ''' Mirrors the customer routine key for key, so calling it overwrites every value that routine
    ''' set. Unlike the customer side, the price comes from numCoste rather than numPrecio.
    ''' </summary>
    Private Sub CargarConfiVinculosProveedores()

        IniCtlDoc.sTablaPre = "PreProveedores"
        IniCtlDoc.sTablaConPre = "ConPreProveedores"
        IniCtlDoc.sIdLineaPre = "nIdConPreProve"

        IniCtlDoc.sTablaPed = "PedProveedores"
        IniCtlDoc.sTablaConPed = "ConPedProveedores"
        IniCtlDoc.sIdLineaPed = "nIdConPedProve"

        IniCtlDoc.sTablaAlb = "AlbProveedores"
        IniCtlDoc.sTablaConAlb = "ConAlbProveedores"
        IniCtlDoc.sIdLineaAlb = "nIdConAlbProve"

        IniCtlDoc.sTablaFac = "FacProveedores"
        IniCtlDoc.sTablaConFac = "ConFacProveedores"
        IniCtlDoc.sIdLineaFac = "nIdConFacProve"

        IniCtlDoc.sNombreCampoCliPro = "strNomProve"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdProvedor"
        IniCtlDoc.sNombrePrecio = "numCoste"

        IniCtlDoc.sTablaVtos = "VtosProveedores"

    End Sub

    ''' <summary>
    ''' Uses the function name as the implicit result variable and fills its sDatosGridView before
    ''' returning it. Each row holds {caption, field name, width in pixels as text, format kind},
    ''' for example {"Serie", "strSerie", "50", "Texto"}.
    ''' </summary>
    Private Function DocumentosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, sNombreCampoTotal As String) As DiseñoGrid

        Dim sTituloCliPro = ""

        ' Only the exact value "Ventas" gives "Cliente". Any other value, including an empty
        ' string, gives "Proveedor", so the code column reads "Código Proveedor".
        If ssTipoComprasVentas = "Ventas" Then
            sTituloCliPro = "Cliente"
        Else
            sTituloCliPro = "Proveedor"
        End If

        ' Only four entries come from the arguments: the document-number field, the party-name
        ' field, the total field and the party-code field. With sTituloCampoDoc = "Pedido", the
        ' first caption becomes "Nº Pedido".
        DocumentosGrid.sDatosGridView = {
            {"Nº " & sTituloCampoDoc, sNombreCampo, "110", "Texto"},
            {"Serie", "strSerie", "50", "Texto"},
            {" ", "imgImpresionRec", "25", "Object"},
            {"Enviado E-mail", "bolEnviado", "80", "CheckBox"},
             {"Solicitado por:", "strNomSolicita", "150", "Texto"},
            {"Nombre", sNombreCampoCliPro, "150", "Texto"},
            {"Su Documento", "strSuDocumento", "100", "Texto"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
            {"Importe Bruto", "numImpBruto", "80", "Importe"},
            {"Dto. Material", "numDtoTotal", "80", "Importe"},
            {"% Dto. Comercial", "numPorDtoPP", "100", "Porcentaje"},
            {"Importe Dto. Comercial", "numDescuentoPP", "90", "Importe"},
            {"Base Imponible", "numTotalImporte", "95", "Importe"},
            {"Total I.V.A.", "numTotalIva", "95", "Importe"},
            {"Total R.E.", "numTotalRe", "95", "Importe"},
            {"Importe Total", sNombreCampoTotal, "100", "Importe"},
            {"Código " & sTituloCliPro, sNombreCampoCdCliPro, "70", "Entero"},
            {"Portes", "numPortes", "95", "Importe"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Comercial", "numCdRepresentante", "120", "Entero"},
            {"Evento", "strObserva", "300", "Memo"},
              {"Estado", "strEstado", "80", "Memo"},
            {"Notas", "memNotas", "400", "Memo"},
            {"Hora", "Hora", "60", "Hora"},
            {"Alquiler", "bolAlquiler", "60", "CheckBox"},
            {"S", "bolSelAgrupar", "25", "CheckBox"},
            {"Grupo Documentos", "strGrupoMat", "150", "Texto"},
            {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"},
            {"Operario", "strIdOperario", "150", "Texto"}
            }

        Return DocumentosGrid

    End Function

    ''' <summary>
    ''' Builds the column layout for document lines, with rows in the same {caption, field, width,
    ''' format} shape used by DocumentosGrid. The price column binds to whatever field name is
    ''' passed in sNombrePrecio, for example numPrecio or numCoste from the two configuration
    ''' routines.
    ''' </summary>
    Private Function MovimientosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, sNombrePrecio As String) As DiseñoGrid

        Dim sTituloCliPro = ""

        If ssTipoComprasVentas = "Ventas" Then
            sTituloCliPro = "Cliente"
        Else
            sTituloCliPro = "Proveedor"
        End If

        Select Case sTituloCampoDoc


            ' Invoice lines swap the "Pedidas" column for "Ref. Prov." (strRefFabricante), which
            ' is placed after the subgroup column. This branch runs only when the document title
            ' is exactly "Factura".
            Case "Factura"
                MovimientosGrid.sDatosGridView = {
                    {"Referencia", "strReferencia", "130", "Texto"},
                    {"Descripción", "strDescripcion", "250", "Memo"},
                    {"Cantidad", "numCantidad", "80", "Cantidad"},
                    {" ", "imgImagen", "25", "Object"},
                    {"Precio", sNombrePrecio, "80", "Precio"},
                    {"% Dto.", "numDto", "80", "Porcentaje"},
                    {"Importe", "numImporte", "80", "Importe"},
                    {"Días", "numDiasAlq", "70", "Entero"},
                    {"Coef.", "numCoeficiente", "80", "Cantidad"},
                    {"F. Inicio", "fecFechaInicio", "95", "Fecha"},
                    {"F. Fin", "fecFechaFin", "95", "Fecha"},
                    {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                    {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"},
                    {"Ref. Prov.", "strRefFabricante", "120", "Texto"},
                    {"Nº " & sTituloCampoDoc, sNombreCampo, "130", "Texto"},
                    {"Fecha", "fecFecha", "95", "Fecha"},
                    {"Almacen", "numCdAlmacen", "125", "Entero"},
                    {"Código", sNombreCampoCdCliPro, "90", "Entero"},
                    {"Nombre", sNombreCampoCliPro, "200", "Texto"},
                    {"Evento", "strObserva", "300", "Memo"}
                }

            ' Any other title, such as "Pedido" or "Albarán", gets the "Pedidas" column bound to
            ' numServidas directly after the image column, and no supplier-reference column.
            Case Else
                MovimientosGrid.sDatosGridView = {
                    {"Referencia", "strReferencia", "130", "Texto"},
                    {"Descripción", "strDescripcion", "250", "Memo"},
                    {"Cantidad", "numCantidad", "80", "Cantidad"},
                    {" ", "imgImagen", "25", "Object"},
                    {"Pedidas", "numServidas", "80", "Cantidad"},
                    {"Precio", sNombrePrecio, "80", "Precio"},
                    {"% Dto.", "numDto", "80", "Porcentaje"},
                    {"Importe", "numImporte", "80", "Importe"},
                    {"Días", "numDiasAlq", "70", "Entero"},
                    {"Coef.", "numCoeficiente", "80", "Cantidad"},
                    {"F. Inicio", "fecFechaInicio", "95", "Fecha"},
                    {"F. Fin", "fecFechaFin", "95", "Fecha"},
                    {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                    {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"},
                    {"Nº " & sTituloCampoDoc, sNombreCampo, "130", "Texto"},
                    {"Fecha", "fecFecha", "95", "Fecha"},
                    {"Almacen", "numCdAlmacen", "125", "Entero"},
                    {"Código", sNombreCampoCdCliPro, "90", "Entero"},
                    {"Nombre", sNombreCampoCliPro, "200", "Texto"},
                    {"Evento", "strObserva", "300", "Memo"}
                }

        End Select

        Return MovimientosGrid

    End Function


End Class
