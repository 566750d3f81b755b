' Builds the "linked documents" sub-grids that hang under a quote's or an order's detail lines,
' for either the client side or the supplier side. One of the two CargarConfiVinculos methods must
' run first: it writes the table and column names into IniCtlDoc, and every query and relation
' below is assembled from those fields. PresupuestosVinculados and PedidosVinculados each build
' three line-level grids from MovimientosGrid layouts. They add each returned table to the shared
' DataSet and chain the tables with DataRelations keyed on line-id columns. The chain runs detail
' line → order or quote line → delivery-note line → invoice line.
Partial Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Points IniCtlDoc at the client tables. Each document kind has a header table, a lines table
    ''' ("Con" prefix) and a line-id column. Lines of a later document carry the line id of the
    ''' earlier one; for example, ConPedClientes rows hold nIdConPreCliente. The linking methods
    ''' rely on exactly that to build their relations, so a renamed column here must match the
    ''' database schema.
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

        ' Header name, header code and line price columns differ between sides. The SELECTs and
        ' MovimientosGrid layouts take them from here instead of hard-coding them.
        IniCtlDoc.sNombreCampoCliPro = "strNomCliente"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdCliente"
        IniCtlDoc.sNombrePrecio = "numPrecio"

        IniCtlDoc.sTablaVtos = "VtosClientes"
    End Sub

    ''' <summary>
    ''' Supplier counterpart of CargarConfiVinculosClientes, with the same fields in the same shape.
    ''' Because the two methods overwrite the same IniCtlDoc fields, whichever ran last decides
    ''' which side every later query reads. Note "numCdProvedor" is spelled as it stands, and the
    ''' line price is read from numCoste rather than numPrecio.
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
    ''' Returns the column layout for a header-level document grid. Each row is {caption, bound
    ''' field, width in pixels as text, editor kind}. The caller supplies the document number field,
    ''' client or supplier name field and total field, so one layout serves every document type on
    ''' both sides.
    ''' </summary>
    Private Function DocumentosGrid(ByVal sTituloCampoDoc As String, ByVal sNombreCampo As String, ByVal sNombreCampoCdCliPro As String,
                              ByVal sNombreCampoCliPro As String, ByVal sNombreCampoTotal As String) As Funciones.DiseñoGrid
        Dim DiseñoRet As New Funciones.DiseñoGrid
        Dim sNombreCliProv As String, sNombreDomicilio As String

        ' Only the exact value "Ventas" selects the delivery address column numIdDomEnvio. Any
        ' other value, including an empty one, falls to the supplier branch and binds numIdDomReco
        ' instead.
        If ssTipoComprasVentas = "Ventas" Then
            sNombreCliProv = "Cliente"
            sNombreDomicilio = "numIdDomEnvio"
        Else
            sNombreCliProv = "Proveedor"
            sNombreDomicilio = "numIdDomReco"
        End If

        ' Row order here is the column order the grid receives. "Imp. Pendiente" binds to ImpPend,
        ' which has no type prefix, so the query feeding this grid must expose a column with that
        ' name.
        DiseñoRet.sDatosGridView = {
            {"Nº " & sTituloCampoDoc, sNombreCampo, "120", "Texto"},
            {"Alquiler", "bolAlquiler", "80", "CheckBox"},
            {"Fecha", "fecFecha", "90", "Fecha"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
            {"Estado", "strEstado", "80", "Memo"},
            {"Evento", "strObserva", "300", "Memo"},
            {"Información", "strInfo", "300", "Memo"},
            {"Nombre", sNombreCampoCliPro, "150", "Texto"},
            {"Base Imponible", "numTotalImporte", "100", "Importe"},
            {"Total I.V.A.", "numTotalIva", "95", "Importe"},
            {"Importe Total", sNombreCampoTotal, "120", "Importe"},
            {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
            {"Notas", "memNotas", "300", "Memo"},
            {"Archivado", "bolArchivado", "100", "CheckBox"},
            {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
            {"Serie", "strSerie", "70", "Texto"},
            {"Año", "nAño", "70", "Texto"},
            {"Su Documento", "strSuDocumento", "120", "Texto"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"},
            {"Usuario", "strIdOperario", "150", "Texto"},
            {"Imp. Retención", "numImpRectencion", "100", "Importe"},
            {"Imp. Pendiente", "ImpPend", "100", "Importe"},
            {"Domicilio", sNombreDomicilio, "120", "Entero"},
            {"% Retención", "numPorRetencion", "100", "Porcentaje"}
        }


        Return DiseñoRet
    End Function

    ''' <summary>
    ''' Returns the column layout for a line-level grid, used for every linked-document grid below.
    ''' Only the document number caption and field, the client or supplier code and name fields, and
    ''' the price field vary per call. For example, a supplier order grid gets "Nº Pedido" on
    ''' strNumPedido and "Precio" on numCoste.
    ''' </summary>
    Private Function MovimientosGrid(ByVal sTituloCampoDoc As String, ByVal sNombreCampo As String, ByVal sNombreCampoCdCliPro As String,
                              ByVal sNombreCampoCliPro As String, ByVal sNombrePrecio As String) As Funciones.DiseñoGrid
        Dim DiseñoRet As New Funciones.DiseñoGrid
        Dim sNombreCliProv As String

        If ssTipoComprasVentas = "Ventas" Then
            sNombreCliProv = "Cliente"
        Else
            sNombreCliProv = "Proveedor"
        End If

        ' The caption "Pedidas" is bound to numServidas, and that same field name is what the
        ' invoice grids later look up to hide the column. The three "Object" columns with blank
        ' captions bind image fields that none of the SELECTs below return.
        DiseñoRet.sDatosGridView = {
            {" ", "imgImagenes", "25", "Object"},
            {" ", "imgEvolRef", "25", "Object"},
            {"Referencia", "strReferencia", "110", "Texto"},
            {"Descripción", "strDescripcion", "250", "Memo"},
            {"Cantidad", "numCantidad", "80", "Cantidad"},
            {" ", "imgImagen", "25", "Object"},
            {"Pedidas", "numServidas", "80", "Cantidad"},
            {"Precio", sNombrePrecio, "80", "Precio"},
            {"% Dto.", "numDto", "80", "Porcentaje"},
            {"Importe", "numImporte", "80", "Importe"},
            {"Días", "numDiasAlq", "60", "Entero"},
            {"Coef.", "numCoeficiente", "80", "Cantidad"},
            {"F. Inicio", "fecFechaInicio", "95", "Fecha"},
            {"F. Fin", "fecFechaFin", "95", "Fecha"},
            {"Grupo Referencia", "strGrupoRef", "140", "Texto"},
            {"SubGrupo Referencia", "strSubGrupoRef", "160", "Texto"},
            {"Nº " & sTituloCampoDoc, sNombreCampo, "115", "Texto"},
            {"Fecha", "fecFecha", "95", "Fecha"},
            {"Almacen", "numCdAlmacen", "125", "Entero"},
            {"Código", sNombreCampoCdCliPro, "90", "Entero"},
            {"Nombre", sNombreCampoCliPro, "200", "Texto"}
        }


        Return DiseñoRet
    End Function

    ''' <summary>
    ''' Shows, under each line of a quote, the order lines created from it. Under each of those it
    ''' shows their delivery-note lines, and under those their invoice lines. dtDetalles must
    ''' already be in ds under its TableName and must contain the IniCtlDoc.sIdLineaPre column. Each
    ''' LevelX string names the relation whose child rows the matching banded view displays. Steps
    ''' run strictly top-down, because each relation needs its parent table already added.
    ''' </summary>
    Private Sub PresupuestosVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, ByVal BVPedidos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelPed As String, ByVal BVAlbaranes As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelAlb As String, ByVal BVFacturas As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelFac As String)
        Dim DiseñoMov As New Funciones.DiseñoGrid

        Dim dtMov As DataTable, dtMovAlb As DataTable, dtMovFac As DataTable
        Dim sSelect As String

        ' Reassigned before each section, so it always names the document number column of the
        ' lines table being built.
        Dim sNombreCampoDoc As String = "strNumPedido"

        '------------- PEDIDOS ----------------
        sSelect = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " &
                                        IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " &
                                        IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                                        IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " &
                                        IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre &
                                        " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

        ' The order SELECT returns both the order line id (sIdLineaPed), which is the parent key
        ' for delivery notes, and sIdLineaPre, which is the foreign key back to the quote line.
        ' Dropping either one breaks a relation below. Header fields come through the INNER JOIN
        ' on strNumPedido, so a line whose header row is missing is not returned.
        DiseñoMov = MovimientosGrid("Pedido", sNombreCampoDoc, IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' The returned table is what gets added to ds. GridControl and BVPedidos are passed so the
        ' layout is applied to the view that displays the LevelPed relation.
        dtMov = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPedidos, "Referencias", DiseñoMov.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSelect, False, False, False, False, False, Nothing)

        ' The table must be in ds before ds.Relations.Add looks it up by TableName on the next
        ' steps.
        ds.Tables.Add(dtMov)

        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Binds the Almacenes code and name query to the numCdAlmacen column of this view, so the
        ' grid can show warehouse names for stored codes.
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BVPedidos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Parent is the quote detail line and child is the order line with the same quote line id.
        ' For example, a quote line with nIdConPreCliente = 57 lists every ConPedClientes row
        ' whose nIdConPreCliente is 57. The final False means no constraints are created, so order
        ' lines with no matching quote line are accepted.
        ds.Relations.Add(LevelPed, ds.Tables.Item(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables.Item(dtMov.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

        '------------- ALBARANES ----------------
        sSelect = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " &
                                        IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " &
                                       IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                                       IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " &
                                       IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
                                       " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

        ' The delivery-note SELECT includes sIdLineaPed as its foreign key to order lines, plus
        ' its own sIdLineaAlb, which invoices link to.
        sNombreCampoDoc = "strNumAlbaran"
        DiseñoMov = MovimientosGrid("Albarán", sNombreCampoDoc, IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        dtMovAlb = objDesignerGridBand.CrearColumnasGrid(GridControl, BVAlbaranes, "Referencias", DiseñoMov.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSelect, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtMovAlb)

        ' Delivery-note lines hang under order lines, not under the quote lines. A delivery note
        ' made straight from a quote, with no order line id, never appears in this tree.
        ds.Relations.Add(LevelAlb, ds.Tables.Item(dtMov.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables.Item(dtMovAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), False)


        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BVAlbaranes, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        '------------- FACTURAS ----------------
        sSelect = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " &
                                        IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " &
                                        IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                                        IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " &
                                        IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb &
                                        "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

        ' The invoice SELECT carries sIdLineaAlb, so invoices can only be reached through a
        ' delivery-note line.
        sNombreCampoDoc = "strNumFactura"
        DiseñoMov = MovimientosGrid("Factura", sNombreCampoDoc, IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        dtMovFac = objDesignerGridBand.CrearColumnasGrid(GridControl, BVFacturas, "Referencias", DiseñoMov.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSelect, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtMovFac)

        ' Last link of the chain. Invoice lines are matched to delivery-note lines on sIdLineaAlb.
        ds.Relations.Add(LevelFac, ds.Tables.Item(dtMovAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables.Item(dtMovFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)


        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BVFacturas, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Hides the "Pedidas" column (numServidas) on invoice lines. This relies on
        ' MovimientosGrid having added a column bound to that field name.
        BVFacturas.Columns("numServidas").Visible = False

    End Sub

    ''' <summary>
    ''' Counterpart for an order's detail lines. It shows the quote line the order line came from,
    ''' the delivery-note lines made from it, and the invoice lines of those. dtDetalles must
    ''' already be in ds and hold both sIdLineaPre and sIdLineaPed, because each is a parent key
    ''' here.
    ''' </summary>
    Private Sub PedidosVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, ByVal BVPresupuestos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelPre As String, ByVal BVAlbaranes As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelAlb As String, ByVal BVFacturas As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelFac As String)
        Dim DiseñoMov As New Funciones.DiseñoGrid
        Dim dtMov As DataTable, dtMovAlb As DataTable, dtMovFac As DataTable, sSelect As String, sNombreCampoDoc As String = "strNumPresupuesto"

        '------------- PRESUPUESTOS ----------------
        sSelect = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " &
                                        IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " &
                                         IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                                       IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " &
                                       IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef" &
                                       " FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "

        ' Unlike the order SELECT above, the quote SELECT ends without an upstream id column.
        ' Quote lines are the head of the chain and are matched only on their own sIdLineaPre.
        DiseñoMov = MovimientosGrid("Presupuesto", sNombreCampoDoc, IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        dtMov = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPresupuestos, "Referencias", DiseñoMov.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSelect, False, False, False, False, False, Nothing)

        ds.Tables.Add(dtMov)

        ' The direction is reversed from PresupuestosVinculados. The order line's stored quote
        ' line id is the parent value, and the quote line owning that id is the child, so each
        ' order line normally shows at most one quote line.
        ds.Relations.Add(LevelPre, ds.Tables.Item(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables.Item(dtMov.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BVPresupuestos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        '------------- ALBARANES ----------------
        sSelect = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " &
                                        IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " &
                                       IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                                       IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " &
                                       IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
                                       " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
        sNombreCampoDoc = "strNumAlbaran"

        DiseñoMov = MovimientosGrid("Albarán", sNombreCampoDoc, IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        dtMovAlb = objDesignerGridBand.CrearColumnasGrid(GridControl, BVAlbaranes, "Referencias", DiseñoMov.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSelect, False, False, False, False, False, Nothing)

        ds.Tables.Add(dtMovAlb)

        ' Delivery-note lines hang directly off the order's own detail lines through sIdLineaPed.
        ' They do not go through the quote table, because quotes come before orders.
        ds.Relations.Add(LevelAlb, ds.Tables.Item(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables.Item(dtMovAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BVAlbaranes, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        '------------- FACTURAS ----------------
        sSelect = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " &
                                        IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " &
                                        IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                                        IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " &
                                        IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb &
                                        "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

        sNombreCampoDoc = "strNumFactura"
        DiseñoMov = MovimientosGrid("Factura", sNombreCampoDoc, IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        dtMovFac = objDesignerGridBand.CrearColumnasGrid(GridControl, BVFacturas, "Referencias", DiseñoMov.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSelect, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtMovFac)

        ' Invoices chain off the delivery-note table added above on sIdLineaAlb, exactly as in
        ' PresupuestosVinculados.
        ds.Relations.Add(LevelFac, ds.Tables.Item(dtMovAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables.Item(dtMovFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BVFacturas, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Same rule as in PresupuestosVinculados: the "Pedidas" column is hidden for invoice
        ' lines, and this needs a column bound to numServidas.
        BVFacturas.Columns("numServidas").Visible = False

    End Sub

End Class
