' Builds the documents panel for the current CRM event. It loads the event row as a master table,
' then handles each kind of document linked to the event through numIdEvento: client quotes
' (Presupuestos), orders (Pedidos), delivery notes (Albaranes) and invoices (Facturas), the same
' four for suppliers, and supplier due payments (Vencimientos). For each kind it runs a query, has
' objDesignerGridBand build the matching view, and adjusts footer sums, hidden columns and
' editors. All tables go into one DataSet and are tied to the event's numID by named relations, so
' the master grid can show each document kind under the event row. Along the way it sets
' bPanelOpcionesvisible, nCantiPresupuestos and the event's strTienePedido flag, then calls
' CargarImagenes and expands the first detail levels.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.Preview
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Tutorials
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraSpreadsheet.Commands

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs nIdEvento set to the event to show, because every query filters on it.
    ''' bPrimeraVezDocuEven is passed to each CrearColumnasGrid call with the value it had on entry,
    ''' and is only set True at the end. So a call made while it is still False passes False to
    ''' every grid build, and every later call passes True.
    ''' </summary>
    Sub CargarDocumentosEvento()
        ' dts gathers the master table and every document table that is kept, so the relations
        ' below can link them. The grid is bound to dts1 alone and reaches the other tables
        ' through this DataSet's relations.
        Dim dts As New DataSet

        ' dColu only carries the column layout. Each block overwrites sDatosGridView with rows of
        ' {caption, field name, width, type keyword} before passing it to CrearColumnasGrid.
        Dim dColu As Funciones.DiseñoGrid

        ' dts1 is the event, dts2 to dts5 are the client documents (quotes, orders, delivery
        ' notes, invoices), dts6 to dts9 are the same four for suppliers, and dts10 is the
        ' supplier due payments.
        Dim dts1, dts2, dts3, dts4, dts5, dts6, dts7, dts8, dts9, dts10 As DataTable

        Dim sExec As String = ""

        dColu = Nothing
        ' Starts False and is set True as soon as any document table has rows. It ends True only
        ' when the event has at least one linked document of some kind.
        bPanelOpcionesvisible = False
        ' Master query. Filtering on numID limits it to the event whose documents are shown, and
        ' numID is the parent key of every relation added below.
        sExec = "SELECT strNombreCliente, sLugar, fFechaEvento, numID FROM CRM_Eventos WHERE numID=" & nIdEvento
        dColu.sDatosGridView = {{"ID", "numID", "80", "Entero"},
                                {"Evento", "strNombreCliente", "300", "Memo"},
                                {"Fecha Evento", "fFechaEvento", "120", "Fecha"},
                                {"Lugar", "sLugar", "190", "Memo"}}
        With objDesignerGridBand
            ' The returned DataTable is the master level, shown by grdDocumentosView. Each later
            ' call passes its own detail view (GridViewPreV, GridViewPedV and so on) together with
            ' the table and query for that document kind.
            dts1 = .CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Evento", dColu.sDatosGridView, "Evento", "CRM_Eventos", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With
        ' The master table must be in the DataSet before any relation is added, because every
        ' relation looks it up by dts1.TableName.
        dts.Tables.Add(dts1)

        ' Only the view caption bar is hidden here; numID is loaded but hidden just below, since
        ' it serves as the relation key.
        grdDocumentosView.OptionsView.ShowViewCaption = False

        'Se extrae para colocar en la vista
        grdDocumentosView.Columns("numID").Visible = False

        '**********************************************************************************************************************************************

        '******************************************************* Presupuesto Clientes *****************************************************************

        '**********************************************************************************************************************************************
        sExec = "SELECT PreClientes.strNomCliente, PreClientes.bNoCambiaCliDesdeCRM, PreClientes.fecFechaEntrega, PreClientes.fecFechaSolicitud, PreClientes.bSubidoDrive, PreClientes.numTotalCosteCA, PreClientes.strEstado, PreClientes.numCdCliente, PreClientes.bolAlquiler, PreClientes.numIdEvento, PreClientes.numTotalPresupuesto, PreClientes.strNumPresupuesto, PreClientes.fecFecha, PreClientes.numTotalImporte, PreClientes.strObserva, PreClientes.numBIesp, PreClientes.bolUtilPREesp, PreClientes.memNotas, PreClientes.strEstadoContrato FROM PreClientes WHERE PreClientes.numIdEvento=" & nIdEvento & " ORDER BY PreClientes.fecFecha DESC "
        ' Client quotes layout. It lists the image columns imgImpresionRec and imgGoogleDrive,
        ' which the SELECT does not return, and leaves out numIdEvento, which is selected only to
        ' serve as the relation key.
        dColu.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {" ", "imgGoogleDrive", "25", "Object"},
                                {"", "bSubidoDrive", "25", "CheckBox"},
                                {"Fecha", "fecFecha", "80", "Fecha"},
                                {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                {"Estado", "strEstado", "80", "Texto"},
                                {"Contrato", "strEstadoContrato", "120", "Texto"},
                                {"B. Imponible", "numTotalImporte", "115", "Importe"},
                                {"Coste", "numTotalCosteCA", "80", "Importe"},
                                {"Precio Especial", "numBIesp", "115", "chkPedCom"},
                                {"Total + IVA", "numTotalPresupuesto", "100", "Importe"},
                                {"Notas", "memNotas", "150", "Texto"},
                                {"A", "bolAlquiler", "25", "CheckBox"},
                                {"P. Especial", "bolUtilPREesp", "30", "CheckBox"},
                                {"Código", "numCdCliente", "80", "Entero"},
                                {"Cliente", "strNomCliente", "150", "Texto"},
                                {"Otros Clientes", "bNoCambiaCliDesdeCRM", "25", "CheckBox"}}
        With objDesignerGridBand
            dts2 = .CrearColumnasGrid(grdDocumentos, GridViewPreV, "Presupuestos Clientes", dColu.sDatosGridView, "Presupuestos", "PreClientes", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With
        ' Records how many client quotes the event has, taken straight from the query result
        ' before any grid filtering.
        nCantiPresupuestos = dts2.Rows.Count
        If dts2.Rows.Count > 0 Then bPanelOpcionesvisible = True

        ' Summaries are cleared before AddRange so a repeated load does not stack extra footer
        ' sums on the same column. Each sum uses "{0:n2}"; for example, rows of 1234.5 and 100
        ' give a footer of 1,334.50, with separators from the current culture.
        GridViewPreV.Columns("numTotalImporte").Summary.Clear()
        GridViewPreV.Columns("numBIesp").Summary.Clear()
        GridViewPreV.Columns("numTotalCosteCA").Summary.Clear()
        GridViewPreV.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewPreV.Columns("numBIesp").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numBIesp", "{0:n2}")})
        GridViewPreV.Columns("numTotalCosteCA").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalCosteCA", "{0:n2}")})

        ' These flag columns are loaded but hidden, so their values stay in each row without
        ' showing in the view.
        GridViewPreV.Columns("bolAlquiler").Visible = False
        GridViewPreV.Columns("bolUtilPREesp").Visible = False
        GridViewPreV.Columns("bSubidoDrive").Visible = False
        GridViewPreV.Columns("bNoCambiaCliDesdeCRM").Visible = False
        ' The Google Drive image column stays visible only when the user configuration has
        ' bGoogleDrive enabled.
        If objConfiguracion.struConfiUsuarios.bGoogleDrive = False Then
            GridViewPreV.Columns("imgGoogleDrive").Visible = False
        End If

        ' State editor with a fixed list. DisableTextEditor forces the user to pick from the list
        ' instead of typing, and adding it to grdDocumentos.RepositoryItems registers it with the
        ' grid. The same instance is later assigned to the supplier quotes' strEstado column.
        Dim cmb As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        cmb.Items.AddRange(New String() {"Confirmado", "Pendiente", "Rechazado", "Finalizado"})
        cmb.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        grdDocumentos.RepositoryItems.Add(cmb)
        GridViewPreV.Columns("strEstado").ColumnEdit = cmb

        ' Contract state editor with its own fixed list. The same instance is later reused for the
        ' supplier quotes' strEstadoContrato column.
        Dim cmb2 As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        cmb2.Items.AddRange(New String() {"Pendiente", "Enviado", "Firmado / Recibido", "Rechazado"})
        cmb2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        grdDocumentos.RepositoryItems.Add(cmb2)
        GridViewPreV.Columns("strEstadoContrato").ColumnEdit = cmb2

        ' Editing is switched on for the whole view. Then the state, contract and notes columns
        ' are opened for editing explicitly.
        GridViewPreV.OptionsBehavior.Editable = True

        GridViewPreV.Columns("strEstado").OptionsColumn.AllowEdit = True
        GridViewPreV.Columns("strEstadoContrato").OptionsColumn.AllowEdit = True
        GridViewPreV.Columns("memNotas").OptionsColumn.AllowEdit = True

        ' The footer is shown so the sums above appear. ShowBands False hides the band headers of
        ' the banded view, leaving plain column headers.
        GridViewPreV.OptionsView.ShowFooter = True
        GridViewPreV.OptionsView.ShowBands = False

        ' The client quotes table is added and related even when it is empty. Every later document
        ' table is added only when its query returns rows, so PresupuestoV is always relation
        ' index 0 under the event row.
        dts.Tables.Add(dts2)
        ' Links the event's numID (parent) to numIdEvento (child). The final False creates no
        ' unique or foreign-key constraints, so child rows are not checked against the parent.
        dts.Relations.Add("PresupuestoV", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts2.TableName).Columns("numIdEvento"), False)

        '****************************************************************************************************************************************************************

        '************************************************************************** Pedidos Clientes ********************************************************************

        '****************************************************************************************************************************************************************
        sExec = "SELECT PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.bSubidoDrive, PedClientes.numCdCliente, PedClientes.numIdEvento, PedClientes.strNumPedido, PedClientes.fecFecha, PedClientes.numTotalImporte, PedClientes.numTotalPedido, PedClientes.strObserva, PedClientes.numBIesp, PedClientes.bolUtilPREesp, PedClientes.memNotas FROM PedClientes WHERE PedClientes.numIdEvento=" & nIdEvento & " ORDER BY PedClientes.fecFecha DESC "
        ' Client orders layout. It has the same image, date and amount columns as quotes but no
        ' state, contract or client-name columns.
        dColu.sDatosGridView = {{"Nº Pedido", "strNumPedido", "100", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {" ", "imgGoogleDrive", "25", "Object"},
                                {"", "bSubidoDrive", "25", "CheckBox"},
                                {"Fecha", "fecFecha", "80", "Fecha"},
                                {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"P. Especial", "numBIesp", "100", "Importe"},
                                {"Total + IVA", "numTotalPedido", "115", "Importe"},
                                {"Código", "numCdCliente", "80", "Entero"},
                                {"A", "bolAlquiler", "25", "CheckBox"},
                                {"P. Especial", "bolUtilPREesp", "30", "CheckBox"},
                                {"Notas", "memNotas", "150", "Texto"}}
        With objDesignerGridBand
            dts3 = .CrearColumnasGrid(grdDocumentos, GridViewPedV, "Pedidos Clientes", dColu.sDatosGridView, "Pedidos", "PedClientes", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With

        ' Same clear-then-add pattern as the quotes view. Here only the taxable base and special
        ' price columns get footer sums.
        GridViewPedV.Columns("numTotalImporte").Summary.Clear()
        GridViewPedV.Columns("numBIesp").Summary.Clear()
        GridViewPedV.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewPedV.Columns("numBIesp").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numBIesp", "{0:n2}")})

        ' The customer code is hidden in this view, while the client quotes view leaves it
        ' visible.
        GridViewPedV.Columns("numCdCliente").Visible = False
        GridViewPedV.Columns("bolAlquiler").Visible = False
        GridViewPedV.Columns("bolUtilPREesp").Visible = False
        GridViewPedV.Columns("bSubidoDrive").Visible = False
        If objConfiguracion.struConfiUsuarios.bGoogleDrive = False Then
            GridViewPedV.Columns("imgGoogleDrive").Visible = False
        End If

        GridViewPedV.OptionsBehavior.Editable = True

        GridViewPedV.Columns("memNotas").OptionsColumn.AllowEdit = True

        GridViewPedV.OptionsView.ShowFooter = True
        GridViewPedV.OptionsView.ShowBands = False
        ' The orders table and its relation are added only when orders exist. In both branches the
        ' event's strTienePedido in CRM_Eventos is rewritten to SI or NO, so loading the panel
        ' also refreshes that flag. The update is skipped when nIdEvento is zero or negative.
        If dts3.Rows.Count > 0 Then
            dts.Tables.Add(dts3)
            dts.Relations.Add("PedidoV", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts3.TableName).Columns("numIdEvento"), False)
            sExec = "UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & nIdEvento & ""
            If nIdEvento > 0 Then objFunciones.ExecuteSql(sExec)

            bPanelOpcionesvisible = True
        Else
            ' No orders for this event, so the flag is set to NO and no PedidoV relation exists
            ' for the expand calls at the end.
            sExec = "UPDATE CRM_Eventos SET strTienePedido='NO' WHERE numId=" & nIdEvento & ""
            If nIdEvento > 0 Then objFunciones.ExecuteSql(sExec)
        End If
        '****************************************************************************************************************************************************************

        '************************************************************************** Albaranes Clientes ********************************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT AlbClientes.fecFechaEntrega, AlbClientes.fecFechaSolicitud, AlbClientes.bSubidoDrive, AlbClientes.numCdCliente, AlbClientes.numIdEvento, AlbClientes.strNumAlbaran, AlbClientes.fecFecha, AlbClientes.numTotalImporte, AlbClientes.strObserva, AlbClientes.numBIesp, AlbClientes.numTotalAlbaran, AlbClientes.bolUtilPREesp, AlbClientes.memNotas FROM AlbClientes WHERE AlbClientes.numIdEvento=" & nIdEvento & " ORDER BY AlbClientes.fecFecha DESC "
        ' Client delivery notes use the same layout as client orders, with numTotalAlbaran as the
        ' total.
        dColu.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "100", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {" ", "imgGoogleDrive", "25", "Object"},
                                {"", "bSubidoDrive", "25", "CheckBox"},
                                {"Fecha", "fecFecha", "80", "Fecha"},
                                {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"P. Especial", "numBIesp", "100", "Importe"},
                                {"Total + IVA", "numTotalAlbaran", "115", "Importe"},
                                {"Código", "numCdCliente", "80", "Entero"},
                                {"A", "bolAlquiler", "25", "CheckBox"},
                                {"P. Especial", "bolUtilPREesp", "30", "CheckBox"},
                                {"Notas", "memNotas", "150", "Texto"}}
        With objDesignerGridBand
            dts4 = .CrearColumnasGrid(grdDocumentos, GridViewAlbV, "Albaranes Clientes", dColu.sDatosGridView, "Albaranes", "AlbClientes", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With

        GridViewAlbV.Columns("numTotalImporte").Summary.Clear()
        GridViewAlbV.Columns("numBIesp").Summary.Clear()
        GridViewAlbV.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewAlbV.Columns("numBIesp").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numBIesp", "{0:n2}")})

        GridViewAlbV.Columns("numCdCliente").Visible = False
        GridViewAlbV.Columns("bolAlquiler").Visible = False
        GridViewAlbV.Columns("bolUtilPREesp").Visible = False
        GridViewAlbV.Columns("bSubidoDrive").Visible = False
        If objConfiguracion.struConfiUsuarios.bGoogleDrive = False Then
            GridViewAlbV.Columns("imgGoogleDrive").Visible = False
        End If

        GridViewAlbV.OptionsBehavior.Editable = True

        GridViewAlbV.Columns("memNotas").OptionsColumn.AllowEdit = True

        GridViewAlbV.OptionsView.ShowFooter = True
        GridViewAlbV.OptionsView.ShowBands = False
        ' Skipping empty tables shifts the relation indices. For example, with quotes at index 0,
        ' an event with no orders but with delivery notes puts AlbaranV at index 1.
        If dts4.Rows.Count > 0 Then
            dts.Tables.Add(dts4)
            dts.Relations.Add("AlbaranV", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts4.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If

        '****************************************************************************************************************************************************************
        '***************************************************************************** Facturas Clientes ****************************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT FacClientes.strNomCliente, FacClientes.bNoCambiaCliDesdeCRM, FacClientes.bSubidoDrive, FacClientes.numCdCliente, FacClientes.numIdEvento, FacClientes.strNumFactura, FacClientes.fecFecha, FacClientes.numTotalImporte, FacClientes.strObserva, FacClientes.numBIesp, FacClientes.numTotalFactura, FacClientes.bolUtilPREesp, FacClientes.memNotas FROM FacClientes WHERE FacClientes.numIdEvento=" & nIdEvento & " ORDER BY FacClientes.fecFecha DESC "
        ' Client invoices layout. It carries the client name and the bNoCambiaCliDesdeCRM flag
        ' (hidden below) but no start or end dates.
        dColu.sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {" ", "imgGoogleDrive", "25", "Object"},
                                {"", "bSubidoDrive", "25", "CheckBox"},
                                {"Fecha", "fecFecha", "70", "Fecha"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"P. Especial", "numBIesp", "100", "Importe"},
                                {"Total + IVA", "numTotalFactura", "115", "Importe"},
                                {"A", "bolAlquiler", "25", "CheckBox"},
                                {"P. Especial", "bolUtilPREesp", "30", "CheckBox"},
                                {"Notas", "memNotas", "150", "Texto"},
                                {"Código", "numCdCliente", "80", "Entero"},
                                {"Cliente", "strNomCliente", "150", "Texto"},
                                {"Otros Clientes", "bNoCambiaCliDesdeCRM", "25", "CheckBox"}}
        With objDesignerGridBand
            dts5 = .CrearColumnasGrid(grdDocumentos, GridViewFacV, "Facturas Clientes", dColu.sDatosGridView, "Facturas", "FacClientes", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With

        ' Footer sums for the taxable base and special price columns, cleared first as in the
        ' other views.
        GridViewFacV.Columns("numTotalImporte").Summary.Clear()
        GridViewFacV.Columns("numBIesp").Summary.Clear()
        GridViewFacV.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewFacV.Columns("numBIesp").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numBIesp", "{0:n2}")})

        GridViewFacV.Columns("bolAlquiler").Visible = False
        GridViewFacV.Columns("bNoCambiaCliDesdeCRM").Visible = False
        GridViewFacV.Columns("bolUtilPREesp").Visible = False
        GridViewFacV.Columns("bSubidoDrive").Visible = False
        GridViewFacV.Columns("memNotas").OptionsColumn.AllowEdit = True
        If objConfiguracion.struConfiUsuarios.bGoogleDrive = False Then
            GridViewFacV.Columns("imgGoogleDrive").Visible = False
        End If

        GridViewFacV.OptionsView.ShowFooter = True
        GridViewFacV.OptionsView.ShowBands = False
        ' Added and related as FacturaV only when the event has client invoices.
        If dts5.Rows.Count > 0 Then
            dts.Tables.Add(dts5)
            dts.Relations.Add("FacturaV", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts5.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If
        '****************************************************************************************************************************************************************
        '************************************************************************* Presupuestos Proveedores *************************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT PreProveedores.strNomProve, PreProveedores.numIdEvento, PreProveedores.numTotalPresupuesto, PreProveedores.strNumPresupuesto, PreProveedores.fecFecha, PreProveedores.numTotalImporte, PreProveedores.strObserva, PreProveedores.memNotas, PreProveedores.numCdProvedor, PreProveedores.strEstadoContrato, PreProveedores.strEstado FROM PreProveedores WHERE PreProveedores.numIdEvento=" & nIdEvento & " ORDER BY PreProveedores.fecFecha DESC "
        ' Supplier quotes layout. strObserva appears under the caption "Evento", and strEstado and
        ' strEstadoContrato get the client quote editors further down.
        dColu.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "110", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {"Fecha", "fecFecha", "70", "Fecha"},
                                {"Estado", "strEstado", "80", "Texto"},
                                {"Contrato", "strEstadoContrato", "120", "Texto"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"Código", "numCdProvedor", "80", "Entero"},
                                {"Proveedor", "strNomProve", "100", "Entero"},
                                {"Evento", "strObserva", "150", "Texto"},
                                {"Notas", "memNotas", "150", "Texto"},
                                {"Total + IVA", "numTotalPresupuesto", "115", "Importe"}}
        With objDesignerGridBand
            dts6 = .CrearColumnasGrid(grdDocumentos, GridViewPreC, "Presupuestos Proveedores", dColu.sDatosGridView, "Presupuestos Proveedores", "PreProveedores", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With
        ' Reassigns the count from dts2, the client quotes. The supplier quotes just loaded into
        ' dts6 do not change nCantiPresupuestos.
        nCantiPresupuestos = dts2.Rows.Count

        GridViewPreC.Columns("numTotalImporte").Summary.Clear()
        GridViewPreC.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        GridViewPreC.OptionsView.ShowFooter = True
        GridViewPreC.OptionsView.ShowBands = False
        ' Added and related as PresupuestoC only when supplier quotes exist. Its position among
        ' the relations depends on how many client tables were added before it.
        If dts6.Rows.Count > 0 Then
            dts.Tables.Add(dts6)
            dts.Relations.Add("PresupuestoC", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts6.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If

        ' Reuses the cmb and cmb2 instances already registered with grdDocumentos, so supplier
        ' quotes pick from the same state and contract lists as client quotes.
        GridViewPreC.Columns("strEstado").ColumnEdit = cmb
        GridViewPreC.Columns("strEstadoContrato").ColumnEdit = cmb2

        ' As with client quotes, editing is enabled on the view and opened on the state, contract
        ' and notes columns.
        GridViewPreC.OptionsBehavior.Editable = True

        GridViewPreC.Columns("strEstado").OptionsColumn.AllowEdit = True
        GridViewPreC.Columns("strEstadoContrato").OptionsColumn.AllowEdit = True
        GridViewPreC.Columns("memNotas").OptionsColumn.AllowEdit = True

        '****************************************************************************************************************************************************************
        '************************************************************************* Pedidos Proveedores ******************************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT PedProveedores.strNomProve, PedProveedores.numIdEvento, PedProveedores.strNumPedido, PedProveedores.fecFecha, PedProveedores.numTotalImporte, PedProveedores.numTotalPedido, PedProveedores.strObserva, PedProveedores.memNotas, PedProveedores.numCdProvedor FROM PedProveedores WHERE PedProveedores.numIdEvento=" & nIdEvento & " ORDER BY PedProveedores.fecFecha DESC "
        ' Supplier orders layout, keyed to the supplier code numCdProvedor and name strNomProve.
        ' Only numTotalImporte gets a footer sum.
        dColu.sDatosGridView = {{"Nº Pedido", "strNumPedido", "100", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {"Fecha", "fecFecha", "70", "Fecha"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"Código", "numCdProvedor", "80", "Entero"},
                                {"Proveedor", "strNomProve", "100", "Entero"},
                                {"Evento", "strObserva", "150", "Texto"},
                                {"Notas", "memNotas", "150", "Texto"},
                                {"Total + IVA", "numTotalPedido", "70", "Importe"}}
        With objDesignerGridBand
            dts7 = .CrearColumnasGrid(grdDocumentos, GridViewPedC, "Pedidos Proveedores", dColu.sDatosGridView, "Pedidos Proveedores", "PedProveedores", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With

        GridViewPedC.Columns("numTotalImporte").Summary.Clear()
        GridViewPedC.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        GridViewPedC.OptionsView.ShowFooter = True
        GridViewPedC.OptionsView.ShowBands = False
        ' Added and related as PedidoC only when the event has supplier orders.
        If dts7.Rows.Count > 0 Then
            dts.Tables.Add(dts7)
            dts.Relations.Add("PedidoC", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts7.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If

        GridViewPedC.OptionsBehavior.Editable = True

        GridViewPedC.Columns("memNotas").OptionsColumn.AllowEdit = True
        '****************************************************************************************************************************************************************
        '************************************************************************** Albaranes Proveedores ***************************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT AlbProveedores.strNomProve, AlbProveedores.numIdEvento, AlbProveedores.strNumAlbaran, AlbProveedores.fecFecha, AlbProveedores.numTotalImporte, AlbProveedores.numTotalAlbaran, AlbProveedores.strObserva, AlbProveedores.memNotas, AlbProveedores.numCdProvedor FROM AlbProveedores WHERE AlbProveedores.numIdEvento=" & nIdEvento & " ORDER BY AlbProveedores.fecFecha DESC "
        ' Supplier delivery notes use the same layout as supplier orders, with numTotalAlbaran as
        ' the total.
        dColu.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "100", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {"Fecha", "fecFecha", "70", "Fecha"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"Código", "numCdProvedor", "80", "Entero"},
                                {"Proveedor", "strNomProve", "100", "Entero"},
                                {"Evento", "strObserva", "150", "Texto"},
                                {"Notas", "memNotas", "150", "Texto"},
                                {"Total + IVA", "numTotalAlbaran", "70", "Importe"}}
        With objDesignerGridBand
            dts8 = .CrearColumnasGrid(grdDocumentos, GridViewAlbC, "Albaranes Proveedores", dColu.sDatosGridView, "Albaranes Proveedores", "AlbProveedores", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With

        GridViewAlbC.Columns("numTotalImporte").Summary.Clear()
        GridViewAlbC.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        GridViewAlbC.OptionsView.ShowFooter = True
        GridViewAlbC.OptionsView.ShowBands = False
        ' Added and related as AlbaranC only when the event has supplier delivery notes.
        If dts8.Rows.Count > 0 Then
            dts.Tables.Add(dts8)
            dts.Relations.Add("AlbaranC", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts8.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If

        GridViewAlbC.OptionsBehavior.Editable = True

        GridViewAlbC.Columns("memNotas").OptionsColumn.AllowEdit = True
        '****************************************************************************************************************************************************************
        '*************************************************************************** Facturas Proveedores ***************************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT FacProveedores.strNomProve, FacProveedores.numIdEvento, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numTotalImporte, FacProveedores.numTotalFactura, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.numCdProvedor FROM FacProveedores WHERE FacProveedores.numIdEvento=" & nIdEvento & " ORDER BY FacProveedores.fecFecha DESC "
        ' Supplier invoices use the same layout as supplier orders, with numTotalFactura as the
        ' total.
        dColu.sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"},
                                {" ", "imgImpresionRec", "25", "Object"},
                                {"Fecha", "fecFecha", "70", "Fecha"},
                                {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                {"Código", "numCdProvedor", "80", "Entero"},
                                {"Proveedor", "strNomProve", "100", "Entero"},
                                {"Evento", "strObserva", "150", "Texto"},
                                {"Notas", "memNotas", "150", "Texto"},
                                {"Total + IVA", "numTotalFactura", "70", "Importe"}}
        With objDesignerGridBand
            dts9 = .CrearColumnasGrid(grdDocumentos, GridViewFacC, "Facturas Proveedores", dColu.sDatosGridView, "Facturas Proveedores", "FacProveedores", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With

        GridViewFacC.Columns("numTotalImporte").Summary.Clear()
        GridViewFacC.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        GridViewFacC.OptionsView.ShowFooter = True
        GridViewFacC.OptionsView.ShowBands = False
        ' Added and related as FacturaC only when the event has supplier invoices.
        If dts9.Rows.Count > 0 Then
            dts.Tables.Add(dts9)
            dts.Relations.Add("FacturaC", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts9.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If

        GridViewFacC.OptionsBehavior.Editable = True

        GridViewFacC.Columns("memNotas").OptionsColumn.AllowEdit = True
        '****************************************************************************************************************************************************************
        '*************************************************************************** Vencimientos Proveedores ***********************************************************
        '****************************************************************************************************************************************************************
        sExec = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, VtosProveedores.numIdEvento, dbo.VtosProveedores.numImporteVto / 1.21 AS nBaseImp FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura WHERE VtosProveedores.numIdEvento=" & nIdEvento & ""
        ' Due payments come from an inner join of VtosProveedores with FacProveedores on
        ' strNumFactura, to fetch the invoice's strObserva. A due payment whose invoice number has
        ' no FacProveedores row is left out, and one whose number matches several rows appears
        ' once per match. nBaseImp is numImporteVto divided by 1.21; for example, 121.00 gives
        ' 100.00 and 60.50 gives 50.00.
        dColu.sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"},
                                {"Fecha Factura", "fecFechaFactura", "70", "Fecha"},
                                {"Nº Recibo", "strNumRecibo", "120", "Texto"},
                                {"Fecha Vto.", "fecFechaVto", "70", "Fecha"},
                                {"Importe", "numImporteVto", "100", "Importe"},
                                {"B. Imponible", "nBaseImp", "110", "Importe"},
                                {"Evento", "strObserva", "150", "Texto"},
                                {"Proveedor", "strNombre", "150", "Texto"}}
        With objDesignerGridBand
            dts10 = .CrearColumnasGrid(grdDocumentos, GridVtosProView, "Vencimientos Proveedores", dColu.sDatosGridView, "Vencimientos Proveedores", "VtosProveedores", sExec, False, bPrimeraVezDocuEven, False, False, False, Nothing)
        End With
        ' Only the due amount gets a footer sum; the derived nBaseImp column has none.
        GridVtosProView.Columns("numImporteVto").Summary.Clear()
        GridVtosProView.Columns("numImporteVto").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "numImporteVto", "{0:n2}")})

        ' Added and related as VtosPro only when due payments exist. It is always the last
        ' relation when present.
        If dts10.Rows.Count > 0 Then
            dts.Tables.Add(dts10)
            dts.Relations.Add("VtosPro", dts.Tables(dts1.TableName).Columns("numID"), dts.Tables(dts10.TableName).Columns("numIdEvento"), False)
            bPanelOpcionesvisible = True
        End If

        ' Bound only after all tables and relations are in place. Because dts1 belongs to dts, the
        ' grid finds the detail relations through it. CargarImagenes is called only after binding.
        grdDocumentos.DataSource = dts1
        CargarImagenes()

        ' From now on, every call passes True for this flag to CrearColumnasGrid.
        bPrimeraVezDocuEven = True

        'NO se muestra el grid superior de los documentos asociados
        If grdDocumentosView.RowCount = 0 Then
            ' The documents grid is hidden when the event view has no rows, for example when
            ' nIdEvento matches no CRM_Eventos row.
            grdDocumentos.Visible = False
        Else
            grdDocumentos.Visible = True
        End If
        'Ocultamos el Navegador del Grid de Documentos
        grdDocumentos.EmbeddedNavigator.Visible = False

        'Desplegamos documentos
        grdDocumentosView.ExpandMasterRow(0, 3)
        ' Expands the event row's details by relation index, from 3 down to 0, ending with index
        ' 0, the client quotes. The indices follow the order in which relations were added, not
        ' fixed document kinds. For example, with only quotes and client invoices present, index 1
        ' is FacturaV, and indices 2 and 3 refer to no relation.
        grdDocumentosView.ExpandMasterRow(0, 2)
        grdDocumentosView.ExpandMasterRow(0, 1)
        grdDocumentosView.ExpandMasterRow(0, 0)
    End Sub

End Class
