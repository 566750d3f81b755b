' Builds the nested "linked documents" levels of the document grid, and passes the main grid
' view's events on to the control's own events. AlbaranesVinculados and FacturasVinculados follow
' the same recipe for each linked document kind. Each one builds a SELECT over the line and header
' tables named in IniCtlDoc, picks a column layout, and has objDesignerGridBand create the view's
' columns and return a filled DataTable. That table is added to the caller's DataSet, and a
' DataRelation is then added so XtraGrid nests it under an existing table. Relations find their
' parent table by name inside the DataSet, so parents must be added before children: the caller's
' detail and document tables first, then each level in the order written. The CellValueChanging
' handler sends ENTER or TAB keystrokes so that some edits take effect without leaving the cell.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils.Html.CssProperties
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports System.Linq
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports System.Deployment.Internal.CodeSigning
Imports DevExpress.Office.Utils.OfficeImage

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ' ********************************************************************************************************************
    ' 
    '                                             INICIALIZA LAS VARIABLES
    '
    ' ********************************************************************************************************************

#Region "Inicializa las variables"

#End Region

    ' ********************************************************************************************************************
    ' 
    '                                             INICIA EL CONTROL
    '
    ' ********************************************************************************************************************

#Region "Inicializa el Control"

#End Region

    ' ********************************************************************************************************************
    ' 
    '                                             DOCUMENTOS VINCULADOS
    '
    ' ********************************************************************************************************************

#Region "Documentos Vinculados"

    ''' <summary>
    ''' Adds three detail levels under the delivery note's lines: ordered lines under each line
    ''' through sIdLineaPed, quote lines under each ordered line through sIdLineaPre, and invoice
    ''' lines under each line through sIdLineaAlb. dtDetalles must already be in ds under its
    ''' TableName. The Level* strings become the relation names, which XtraGrid uses to match each
    ''' detail level to its BandedGridView.
    ''' </summary>
    Private Sub AlbaranesVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, ByVal BVPedidos As BandedGridView, ByVal LevelPed As String, ByVal BVPresupuestos As BandedGridView, ByVal LevelPre As String, ByVal BVFacturas As BandedGridView, ByVal LevelFac As String)
        ' Only sDatosGridView of this layout is read, and each section reassigns dg before using
        ' it, so one variable serves every level.
        Dim dg As DiseñoGrid

        ' Pedidos vinculados
        Dim sSQL As String = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " &
            IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " &
            IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " &
            IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " &
            IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," &
            IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " &
            IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre &
            " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
        ' MovimientosGrid supplies the column layout for this level from the number column, the
        ' customer/supplier code and name columns, and the price column configured in IniCtlDoc.
        dg = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' The returned table is looked up later by its TableName. DataSet.Tables.Add throws
        ' DuplicateNameException if two levels come back with the same name.
        Dim dtPedidos As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVPedidos, "Referencias", dg.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed & "", sSQL, False, False, False, False, False, Nothing)
        ' The table has to be in ds before the relation below can refer to it.
        ds.Tables.Add(dtPedidos)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Attaches the warehouse query to the numCdAlmacen column of this level, with an 80-wide
        ' code column and a 150-wide name column, so the warehouse code can be shown with its
        ' name.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPedidos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' createConstraints is False, so no unique constraint goes on the parent column and no
        ' foreign key goes on the child. Ordered lines whose sIdLineaPed matches no delivery line
        ' are simply not shown, and repeated ids raise nothing. For example, a delivery line with
        ' sIdLineaPed 57 expands to every ordered line whose sIdLineaPed is 57.
        ds.Relations.Add(LevelPed, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

        ' Presupuestos vinculados
        sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " &
            IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " &
            IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " &
            IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " &
            IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," &
            IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " &
            IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre &
            " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
        dg = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtPresupuestos As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVPresupuestos, "Referencias", dg.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtPresupuestos)
        ' The parent here is the ordered-lines table, not dtDetalles. It is reached through the
        ' sIdLineaPre column that the orders query selects, so this section only works after the
        ' orders section has added its table.
        ds.Relations.Add(LevelPre, ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPresupuestos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Facturas vinculadas
        sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " &
            IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " &
            IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " &
            IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " &
            IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," &
            IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " &
            IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb &
            "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "
        ' This query also selects sIdLineaAlb from the invoice lines, which is the column the
        ' relation below joins on.
        dg = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtFacturas As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVFacturas, "Referencias", dg.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtFacturas)
        ' Invoice lines hang straight off the delivery lines, as siblings of the orders level
        ' rather than beneath it.
        ds.Relations.Add(LevelFac, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtFacturas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVFacturas, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Assumes the layout returned for "Factura" includes numServidas. If it did not, Columns
        ' would give Nothing and setting Visible would throw.
        BVFacturas.Columns("numServidas").Visible = False
    End Sub

    ''' <summary>
    ''' Builds the levels for an invoice. Under each detail line come delivery-note lines
    ''' (sIdLineaAlb), then ordered lines under those (sIdLineaPed), then quote lines under those
    ''' (sIdLineaPre). Under the document header table, by strNumFactura, come due receipts and
    ''' accounting entries. Both dtDetalles and dtDocumentos must already be in ds.
    ''' </summary>
    Private Sub FacturasVinculados(ByVal dtDetalles As DataTable, ByVal dtDocumentos As DataTable, ByVal ds As DataSet, ByVal BVVtos As BandedGridView, ByVal LevelVtos As String, ByVal BVAsientos As BandedGridView, ByVal LevelAsientos As String, ByVal BVAlbaranes As BandedGridView, ByVal LevelAlb As String, ByVal BVPedidos As BandedGridView, ByVal LevelPed As String, ByVal BVPresupuestos As BandedGridView, ByVal LevelPre As String)
        Dim dg As DiseñoGrid

        ' Albaranes vinculados
        Dim sSQL As String = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " &
            IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " &
            IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " &
            IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " &
            IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," &
            IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " &
            IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
            " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
        ' This layout drives the delivery-note level, whose query also selects sIdLineaPed so the
        ' orders level can be chained below it.
        dg = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtAlbaranes As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVAlbaranes, "Referencias", dg.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSQL, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtAlbaranes)
        ' This is the reverse of the invoice level in AlbaranesVinculados. Delivery lines carrying
        ' this invoice line's sIdLineaAlb are shown under it.
        ds.Relations.Add(LevelAlb, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVAlbaranes, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Pedidos vinculados
        sSQL = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " &
            IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " &
            IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " &
            IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " &
            IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," &
            IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " &
            IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre &
            " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
        dg = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtPedidos As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVPedidos, "Referencias", dg.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed & "", sSQL, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtPedidos)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPedidos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' The parent here is the delivery-note table, so this section has to run after the
        ' delivery-note section.
        ds.Relations.Add(LevelPed, ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

        ' Presupuestos vinculados
        sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " &
            IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " &
            IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " &
            IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sIdLineaPre & ", " &
            IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," &
            IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " &
            IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre &
            " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
        dg = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtPresupuestos As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVPresupuestos, "Referencias", dg.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL, False, False, False, False, False, Nothing)
        ds.Tables.Add(dtPresupuestos)
        ' Nests quote lines under ordered lines. It depends on dtPedidos already being in ds, so
        ' this stays after the orders section.
        ds.Relations.Add(LevelPre, ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPresupuestos, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Vencimientos vinculados
        sSQL = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos & ".fecFechaVto, " & IniCtlDoc.sTablaVtos & ".numImporteVto, " &
            IniCtlDoc.sTablaVtos & ".numPendienteVto, " & IniCtlDoc.sTablaVtos & ".bolDevolucion, " & IniCtlDoc.sTablaVtos & ".bolAgrupado, " &
            IniCtlDoc.sTablaVtos & ".bolPendiente, " & IniCtlDoc.sTablaVtos & ".bolCobrado, " & IniCtlDoc.sTablaVtos & ".bolRemesado, " &
            IniCtlDoc.sTablaVtos & ".strNumFactura, " & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " & IniCtlDoc.sTablaVtos & ".numCdFormaPago, " &
            IniCtlDoc.sTablaVtos & ".strConcepto FROM " & IniCtlDoc.sTablaVtos
        ' Replaces the layout with an inline one. Each row gives a header caption, the field it
        ' binds to, a width and a display kind. The field names must match the SELECT columns
        ' above and the names used with Columns() below.
        dg.sDatosGridView = New String(,) {{"Nº Recibo", "strNumRecibo", "140", "Texto"},
                                           {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                                           {"Importe Vencimiento", "numImporteVto", "95", "Importe"},
                                           {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                                           {"Nº Factura", "strNumFactura", "95", "Texto"},
                                           {"Fecha Factura", "fecFechaFactura", "95", "Fecha"},
                                           {"Forma Pago", "numCdFormaPago", "150", "Texto"},
                                           {"Devolución", "bolDevolucion", "80", "CheckBox"},
                                           {"Agrupado", "bolAgrupado", "80", "CheckBox"},
                                           {"Pendiente", "bolPendiente", "80", "CheckBox"},
                                           {"Cobrado", "bolCobrado", "80", "CheckBox"},
                                           {"Remesado", "bolRemesado", "80", "CheckBox"},
                                           {"Concepto", "strConcepto", "200", "Memo"}}
        ' The band is captioned "Recibos", and the returned table becomes the receipts level.
        Dim dtVtos As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVVtos, "Recibos", dg.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, sSQL, False, False, False, False, False, Nothing)
        ' Sums the pending amount over the rows shown and formats it as currency with two
        ' decimals. For example, receipts with 100 and 50.25 pending give a footer of 150.25 in
        ' the current culture's currency format.
        BVVtos.Columns("numPendienteVto").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
        BVVtos.Columns("numImporteVto").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Attaches the FormasPago query to numCdFormaPago so the payment-method code can be paired
        ' with its name; the name column is 300 wide.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVVtos, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        ' Without ShowFooter the two summary items above would be computed but never displayed.
        BVVtos.OptionsView.ShowFooter = True
        ds.Tables.Add(dtVtos)
        ' Receipts attach to the invoice header row, not to its lines. Every receipt whose
        ' strNumFactura equals the invoice's number is shown. With no constraints, receipts for
        ' other invoices are loaded but never displayed.
        ds.Relations.Add(LevelVtos, ds.Tables(dtDocumentos.TableName).Columns("strNumFactura"), ds.Tables(dtVtos.TableName).Columns("strNumFactura"), False)

        ' Asiento vinculado
        sSQL = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA" & vbCrLf &
            "                FROM XDiario "
        ' Inline layout for the journal lines, in the same four-part row form as the receipts
        ' layout.
        dg.sDatosGridView = New String(,) {{"Nº Asiento", "ASIEN", "80", "Entero"},
                                           {"Fecha", "FECHA", "90", "Fecha"},
                                           {"Cuenta", "SUBCTA", "90", "Texto"},
                                           {"Título", "TITULO", "150", "Texto"},
                                           {"Concepto", "CONCEPTO", "150", "Texto"},
                                           {"Debe", "EURODEBE", "90", "Importe"},
                                           {"Haber", "EUROHABER", "90", "Importe"},
                                           {"Base Imponible", "BASEEURO", "90", "Importe"},
                                           {"% IVA.", "IVA", "70", "Porcentaje"},
                                           {"% RE", "RECEQUIV", "70", "Porcentaje"},
                                           {"Nº Factura", "sDOCUMENTO", "90", "Texto"},
                                           {"Serie", "sCLAVE", "50", "Texto"},
                                           {"Su Documento", "DOCUMENTO", "95", "Texto"},
                                           {"Traspasado", "BOLTRAS", "80", "CheckBox"}}
        ' The band is captioned "Asiento", and the data is read from the XDiario table.
        Dim dtAsientos As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BVAsientos, "Asiento", dg.sDatosGridView, "Asiento Vinculado", "XDiario", sSQL, False, False, False, False, False, Nothing)
        ' Debit and credit are summed separately, so a balanced entry shows equal footers. For
        ' example, 121 in debit against 100 plus 21 in credit gives 121.00 in both.
        BVAsientos.Columns("EURODEBE").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
        BVAsientos.Columns("EUROHABER").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
        BVAsientos.OptionsView.ShowFooter = True
        ds.Tables.Add(dtAsientos)
        ' Journal lines are matched to the invoice by their sDOCUMENTO column rather than by a
        ' column of the same name. DataRelation throws if the two columns' data types differ.
        ds.Relations.Add(LevelAsientos, ds.Tables(dtDocumentos.TableName).Columns("strNumFactura"), ds.Tables(dtAsientos.TableName).Columns("sDOCUMENTO"), False)
    End Sub

#End Region

    ' ********************************************************************************************************************
    ' 
    '                                             LISTADO DE EVENTOS DE LA FICHA
    '
    ' ********************************************************************************************************************

#Region "Eventos de la Factura"

#Region "Define los eventos del Control"

#End Region

#Region "Eventos del Grid"

    ''' <summary>
    ''' Each of these handlers passes the main view's event on to a public event of the control, so
    ''' the hosting form can react without reaching into the grid.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        RaiseEvent EventoCustomDrawColumnHeader(sender, e)
    End Sub

    Private Sub BandedGridView1_RowClick(ByVal sender As Object, ByVal e As RowClickEventArgs) Handles BandedGridView1.RowClick
        RaiseEvent EventoRowClick(sender, e)
    End Sub

    Private Sub BandedGridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles BandedGridView1.DoubleClick
        ' Only this handler drops the sender and the event arguments when raising.
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles BandedGridView1.KeyDown
        RaiseEvent EventoKeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' Fires while a cell's value is being edited. It sends a keystroke so that some editors commit
    ''' their value at once rather than when the cell loses focus.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging
        ' The auto-filter row being visible decides which keystroke is sent and for which columns.
        If Not BandedGridView1.OptionsView.ShowAutoFilterRow Then
            Try
                ' For a column with no ColumnEdit, the property access throws, and the empty Catch
                ' lets that column fall through to the type check below.
                If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
            Catch ex As Exception
            End Try
            Try
                ' Select Case compares Type objects, which are unique per type, so only columns
                ' whose data type is exactly DateTime or Boolean send ENTER. Ticking a check box
                ' or choosing a date is then committed straight away.
                Select Case e.Column.ColumnType
                    Case Type.GetType("System.DateTime")
                        SendKeys.Send("{ENTER}")
                    Case Type.GetType("System.Boolean")
                        SendKeys.Send("{ENTER}")
                End Select
            Catch ex As Exception
            End Try
        Else
            ' With the filter row shown, only Boolean columns react. They get TAB, which moves
            ' focus to the next cell and ends the edit in the current one.
            Select Case e.Column.ColumnType
                Case Type.GetType("System.Boolean")
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

#End Region

#End Region

End Class
