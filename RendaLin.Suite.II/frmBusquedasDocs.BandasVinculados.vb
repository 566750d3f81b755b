' Builds the linked-document levels of a banded search grid, so each line of the document being
' browsed can expand into the quote, order, delivery-note and invoice lines tied to it. Each of
' the three methods takes the browsed document's detail table, a DataSet, and three
' BandedGridViews, each paired with a relation name. For every linked document type, a method
' composes a SELECT that joins the line table to its header table. MovimientosGrid and
' objDesignerGridBand.CrearColumnasGrid then build the view's columns and return a DataTable,
' which is added to the DataSet and related to its parent through a shared line-id column. The
' parent is either the browsed detail table or a linked table added earlier in the same method, so
' the steps must run in the order written; table and field names all come from IniCtlDoc.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones.Globales

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos"

#Region " Metodos de creacion de Bandas "

#Region " Metodos de creacion de Bandas Presupuesto "

    Private Sub PresupuestosVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, ByVal BVPedidos As BandedGridView, ByVal LevelPed As String, ByVal BVAlbaranes As BandedGridView, ByVal LevelAlb As String, ByVal BVFacturas As BandedGridView, ByVal LevelFac As String)
        'Crear Grid detalle de Pedidos
        Dim objDiseñoGridDetalle As New Funciones.DiseñoGrid
        ' Each order line comes with its header's date and the header fields named by
        ' sNombreCampoCliPro and sNombreCampoCdCliPro. It also carries its own sIdLineaPed and,
        ' last, sIdLineaPre, which is the child key of the relation to the quote lines. Because of
        ' the INNER JOIN on strNumPedido, order lines with no header row are left out.
        Dim sSQL As String = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
        ' Receives the document label, its number column and the IniCtlDoc field names, and
        ' returns the layout whose sDatosGridView is handed to CrearColumnasGrid below.
        objDiseñoGridDetalle = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Builds BVPedidos' columns from the layout and the SQL on the main GridControl, and
        ' returns the DataTable for this level. The relations below find it again by TableName.
        Dim dtPedidosVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVPedidos, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSQL, False, False, False, False, False, Nothing)
        ' Tables.Add throws if ds already holds a table with this name. The table must be in ds
        ' before the relation is added, because a DataRelation only links tables of the same
        ' DataSet. The relation is created with createConstraints False, so no unique or
        ' foreign-key constraint is built. Order lines pointing at a missing quote line, or
        ' repeated ids, raise no error.
        ds.Tables.Add(dtPedidosVinculados)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Gives the numCdAlmacen column of BVPedidos the Almacenes list of codes and names. The
        ' same query string is rebuilt before each later view.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPedidos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelPed, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPedidosVinculados.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

        'Creamos grid detalle de Albaranes 
        sSQL = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
        ' The SQL just above ends with sIdLineaPed, which links each delivery-note line to the
        ' order line it came from. That column is the child key of the next relation.
        objDiseñoGridDetalle = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtAlbaranesVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVAlbaranes, "Referencias",
        objDiseñoGridDetalle.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSQL, False, False, False, False, False, Nothing)
        ' The relation that follows uses dtPedidosVinculados as parent, not dtDetalles, so
        ' delivery notes form a level nested inside orders. It needs the order table added earlier
        ' in this method. LevelAlb must differ from LevelPed and LevelFac, since a DataSet rejects
        ' a second relation with the same name.
        ds.Tables.Add(dtAlbaranesVinculados)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelAlb, ds.Tables(dtPedidosVinculados.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtAlbaranesVinculados.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Same warehouse list, attached to the delivery-note view.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVAlbaranes, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Creamos grid detalle de facturas
        sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "
        ' The invoice SQL ends with sIdLineaAlb, the delivery-note line each invoice line was made
        ' from, and uses it as the child key below.
        objDiseñoGridDetalle = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtFacturasVinculadas As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVFacturas, "Referencias", objDiseñoGridDetalle.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL, False, False, False, False, False, Nothing)
        ' The invoice relation that follows hangs from dtAlbaranesVinculados, making invoices the
        ' deepest level. Example: a delivery-note line with sIdLineaAlb 30 lists the invoice lines
        ' stored with sIdLineaAlb 30.
        ds.Tables.Add(dtFacturasVinculadas)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelFac, ds.Tables(dtAlbaranesVinculados.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtFacturasVinculadas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVFacturas, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Hides numServidas only in the invoice view. Columns("numServidas") returns Nothing if
        ' CrearColumnasGrid did not create that column, and setting Visible would then throw.
        BVFacturas.Columns("numServidas").Visible = False
    End Sub

#End Region

#Region " Metodos de creacion de Bandas Pedidos "

    ''' <summary>
    ''' Browses order lines. Quotes and delivery notes both hang directly from the detail table, and
    ''' invoices hang from delivery notes. dtDetalles must be in ds and carry both sIdLineaPre and
    ''' sIdLineaPed, because the two direct relations look those columns up in it.
    ''' </summary>
    Private Sub PedidosVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, ByVal BVPresupuestos As BandedGridView, ByVal LevelPre As String, ByVal BVAlbaranes As BandedGridView, ByVal LevelAlb As String, ByVal BVFacturas As BandedGridView, ByVal LevelFac As String)
        'Crear Grid detalle de Presupuesto
        Dim objDiseñoGridDetalle As New Funciones.DiseñoGrid
        ' The quote SQL has no column pointing further upstream. Its sIdLineaPre is the quote
        ' line's own id, matched against the id each order detail row stores.
        Dim sSQL As String = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
        objDiseñoGridDetalle = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtPresupuestosVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVPresupuestos, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtPresupuestosVinculados)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelPre, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPresupuestosVinculados.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse list for the quote view.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPresupuestos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Crear Grid detalle de Albaranes 
        sSQL = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
        ' The SQL above ends with sIdLineaPed, the order line each delivery-note line came from.
        objDiseñoGridDetalle = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtAlbaranesVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVAlbaranes, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSQL, False, False, False, False, False, Nothing)
        ' The relation that follows uses dtDetalles as parent, so delivery notes are a sibling
        ' level of quotes under each order line, not nested under quotes.
        ds.Tables.Add(dtAlbaranesVinculados)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelAlb, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtAlbaranesVinculados.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse list for the delivery-note view.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVAlbaranes, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Creamos grid detalle de facturas
        sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "
        ' The invoice SQL selects sIdLineaAlb last as the key back to delivery-note lines.
        objDiseñoGridDetalle = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtFacturasVinculadas As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVFacturas, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL, False, False, False, False, False, Nothing)
        ' The parent is dtAlbaranesVinculados, which must already be in ds. Invoices therefore
        ' appear only inside delivery notes, never directly under the order line.
        ds.Tables.Add(dtFacturasVinculadas)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelFac, ds.Tables(dtAlbaranesVinculados.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtFacturasVinculadas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVFacturas, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Keeps numServidas out of the invoice view, as in the other methods. This needs that
        ' column to exist in BVFacturas.
        BVFacturas.Columns("numServidas").Visible = False
    End Sub

#End Region

#Region " Metodos de creacion de Bandas Albaranes "

    ''' <summary>
    ''' Browses delivery-note lines. Orders and invoices hang directly from the detail table, and
    ''' quotes hang beneath orders. dtDetalles must be in ds with sIdLineaPed and sIdLineaAlb
    ''' columns.
    ''' </summary>
    Private Sub AlbaranesVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, ByVal BVPedidos As BandedGridView, ByVal LevelPed As String, ByVal BVPresupuestos As BandedGridView, ByVal LevelPre As String, ByVal BVFacturas As BandedGridView, ByVal LevelFac As String)
        'Crear Grid detalle de Pedidos
        Dim objDiseñoGridDetalle As New Funciones.DiseñoGrid
        ' This order SQL ends with sIdLineaPre so that the quote level can be related to orders
        ' further down.
        Dim sSQL As String = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
        objDiseñoGridDetalle = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtPedidosVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVPedidos, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSQL, False, False, False, False, False, Nothing)
        ' Here the warehouse list is attached before the relation is added. The relation still
        ' needs only both tables in ds, so swapping these steps changes nothing for it.
        ds.Tables.Add(dtPedidosVinculados)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPedidos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelPed, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtPedidosVinculados.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

        'Crear Grid detalle de Presupuesto
        sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
        ' The quote label and number column feed the layout for the quote view.
        objDiseñoGridDetalle = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtPresupuestosVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVPresupuestos, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL, False, False, False, False, False, Nothing)
        ' The relation that follows has dtPedidosVinculados as parent via sIdLineaPre, placing
        ' quotes inside orders. It depends on the order table added above.
        ds.Tables.Add(dtPresupuestosVinculados)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelPre, ds.Tables(dtPedidosVinculados.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPresupuestosVinculados.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse list for the quote view.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPresupuestos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Creamos grid detalle de facturas
        sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin, " & "  " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "
        ' The invoice SQL above carries sIdLineaAlb for the relation back to delivery-note lines.
        objDiseñoGridDetalle = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        'Creamos el grid y las columnas
        Dim dtFacturasVinculadas As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, BVFacturas, "Referencias",
                                      objDiseñoGridDetalle.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL, False, False, False, False, False, Nothing)
        ' The parent is dtDetalles itself, because the browsed rows are delivery-note lines. Each
        ' one lists the invoice lines whose sIdLineaAlb equals its own id.
        ds.Tables.Add(dtFacturasVinculadas)
        'Creamos las relaciones para la carga de datos 
        ds.Relations.Add(LevelFac, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtFacturasVinculadas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse list for the invoice view.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVFacturas, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Hides numServidas in the invoice view; this throws if the view has no such column.
        BVFacturas.Columns("numServidas").Visible = False
    End Sub

#End Region

#End Region

#End Region

End Class
