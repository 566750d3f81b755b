' Loads the treasury grid of due items (vencimientos) for this control, filtered by the caller's
' WHERE text, the current party code and the current invoice number. The main query joins due
' items with their invoice and bank account. When bPendiente is False, it then loads child tables
' for invoices, accounting entries, remittances (clients only), cash movements with their
' documents, and groupings, and ties each one to the master table through named DataSet relations.
' When bPendiente is True, only the grouping table is attached. Each layout is a
' caption/field/width/kind array handed to objDesignerGridBand.CrearColumnasGrid, which returns
' the DataTable bound to the view. sNombreVentana, sTipoCliPro and chkAgrupar then decide the
' visible columns, footers, grouping and check-mark selection, and bPrimeraVEz carries state from
' one call into the next.
Imports Funciones
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Dialogs
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Data.SqlClient
Imports System.Environment
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Win.Base
Imports DevExpress.XtraGauges.Core.Base

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Printing
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraTab
Imports DevExpress.XtraMap


Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rebuilds every view and data table on each call. sFiltro must be empty or begin with a WHERE
    ''' clause, because the party and invoice conditions below are appended to it with AND.
    ''' sTituloBand names the master band. bPendiente True keeps only the grouping detail and leaves
    ''' the selection column visible.
    ''' </summary>
    Private Sub Vencimientos(ByVal sFiltro As String, ByVal sTituloBand As String, Optional ByVal bPendiente As Boolean = False, Optional bEstado As Boolean = False)
        'configurar GRID

        Dim DG As New Funciones.DiseñoGrid
        ' Fresh DataSet per call. All tables and relations built below live only in it, and the
        ' grid reaches the child tables through the relations that it gives dtVtos.
        Dim DSG As New DataSet
        ' Master table of due items plus one child table per detail level. Only the tables for the
        ' chosen branch get assigned.
        Dim dtVtos, dtFacturas, dTAsientos, dtRemesas, dtCaja, dtDocumentos, dTAgrupaciones As DataTable

        ' The grid stays hidden while it is rebuilt. It becomes visible again only if the finished
        ' master view has rows.
        GridTesoreria.Visible = False


        ' A zero party code means no party restriction. Otherwise the code is matched on the
        ' due-item table's own party column. With an empty sFiltro and nCodigo 25, the filter
        ' becomes " WHERE <sTablaVtos>.<sNombreCdCliPro>=25".
        If nCodigo <> 0 Then
            If sFiltro <> "" Then
                ' Appended with AND, so any caller text must already hold its own WHERE.
                sFiltro = sFiltro & " AND " & Me.sTablaVtos & "." & Me.sNombreCdCliPro & "=" & CStr(Me.nCodigo)
            Else
                ' No caller filter exists, so this condition starts the WHERE clause itself.
                sFiltro = " WHERE " & Me.sTablaVtos & "." & Me.sNombreCdCliPro & "=" & CStr(Me.nCodigo)
            End If
        End If

        '-------------------------------------------------------------------------------
        '---------------------AÑADO PARA NUMERO FACTURAS--------------------------------

        If sNumFactura <> "" Then
            ' The invoice condition is added after the party condition, so both can apply at once
            ' and narrow the rows to one party's due items for one invoice.
            If sFiltro <> "" Then
                ' Single quotes are doubled so that the value stays one SQL literal. For example,
                ' A'1 is sent as 'A''1'.
                sFiltro = sFiltro & " AND " & Me.sTablaVtos & ".strNumFactura='" & sNumFactura.Replace("'", "''") & "'"
            Else
                ' Same doubling as above, but this condition opens the WHERE clause because
                ' nothing came before it.
                sFiltro = " WHERE " & Me.sTablaVtos & ".strNumFactura='" & sNumFactura.Replace("'", "''") & "'"
            End If

        End If

        '-------------------------------------------------------------------------------

        Dim sConsSQL As String = "SELECT " & sTablaFac & ".strSuDocumento, " & sTablaFac & ".strObserva, " & sTablaVtos & ".strNumRecibo, " &
            sTablaVtos & ".strNumFactura, " & sTablaVtos & ".fecFechaVto, " & sTablaVtos & ".numImporteVto, " & sTablaVtos & ".numPendienteVto, " & sTablaVtos & ".strConcepto, " &
            sTablaVtos & ".bolPendiente, " & sTablaVtos & ".bolCobrado, " & sTablaVtos & ".bolAgrupado, " & sTablaVtos & ".bolRemesado, " & sTablaVtos & ".bolDevolucion, " &
            "" & sTablaVtos & ".fecFechaFactura, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " & sTablaVtos & "." & sNombreCdCliPro & ", " & sTablaVtos & ".numCdCtaBancaria, " & sTablaVtos & ".strNombre, " & sNomTablaBanco & ".strNomBan, " &
            sTablaVtos & ".bolSeleccionTMP," & sTablaVtos & ".numIdVencimiento, " & sTablaVtos & ".strControl," & sTablaFac & ".numTotalFactura " &
    "FROM " & sTablaVtos & " LEFT OUTER JOIN " & sTablaFac &
            " ON " & sTablaVtos & ".strNumFactura = " & sTablaFac & ".strNumFactura " &
            "LEFT OUTER JOIN " & sNomTablaBanco & " ON " & sTablaVtos & ".numCdCtaBancaria = " & sNomTablaBanco & ".numID " &
            sFiltro &
            " ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
        ' Master layout. Each row gives the caption, source field, width and editor kind. The
        ' field names must match the SELECT aliases above, because columns are looked up by these
        ' field names further down.
        DG.sDatosGridView = New String(,) {
            {"Nº Recibo", "strNumRecibo", "140", "Texto"},
            {"Nº Factura", "strNumFactura", "100", "Texto"},
            {"Total Factura", "numTotalFactura", "120", "Importe"},
            {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
            {"F. Factura", "fecFechaFactura", "110", "Fecha"},
            {"F. Vencimiento", "fecFechaVto", "130", "Fecha"},
            {"Estado", "strControl", "200", "Texto"},
            {" ", "imgImpresionRec", "25", "Object"},
            {" ", "bolSeleccionTMP", "30", "CheckBox"},
            {"P", "bolPendiente", "30", "CheckBox"},
            {"R", "bolRemesado", "30", "CheckBox"},
            {"A", "bolAgrupado", "30", "CheckBox"},
            {"D", "bolDevolucion", "30", "CheckBox"},
            {"C", "bolCobrado", "30", "CheckBox"},
            {sTipoCliPro, "strNombre", "200", "Texto"},
            {"Evento", "strObserva", "250", "Memo"},
            {"Concepto", "strConcepto", "250", "Memo"},
            {"Importe", "numImporteVto", "90", "Importe"},
            {" ", "imgVto", "25", "Object"},
            {"Imp. Pendiente", "numPendienteVto", "120", "Importe"},
            {"Forma de Pago", "numCdFormaPago", "120", "Entero"},
            {"Banco", "strNomBan", "120", "Texto"},
            {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"},
            {"IBAN", "numCdCtaBancaria", "180", "Entero"},
            {"ID", "numIdVencimiento", "180", "Entero"}
            }


        ' Builds the master band and columns on GridVtosViewT, runs sConsSQL and returns the
        ' resulting DataTable. bPrimeraVEz is passed in with whatever value the previous call left
        ' behind.
        dtVtos = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridVtosViewT, sTituloBand, DG.sDatosGridView, sNombreCliPro, sTablaVtos, sConsSQL, False,
                                                       Me.bPrimeraVEz, False, False, False, Nothing)

        GridVtosViewT.OptionsView.ShowViewCaption = False


        ' The ID is loaded only so that rows can be identified. It is never shown.
        GridVtosViewT.Columns("numIdVencimiento").Visible = False

        ' The status flags P, R, A, D, C and the strControl text stay in the data for code that
        ' reads rows, but they are hidden from the user.
        GridVtosViewT.Columns("bolPendiente").Visible = False
        GridVtosViewT.Columns("bolRemesado").Visible = False
        GridVtosViewT.Columns("bolAgrupado").Visible = False
        GridVtosViewT.Columns("bolDevolucion").Visible = False
        GridVtosViewT.Columns("bolCobrado").Visible = False
        GridVtosViewT.Columns("strControl").Visible = False

        ' Anything other than exactly "Cliente" is treated as the supplier side. Suppliers lose
        ' the receipt-print image column, while clients lose their own document number column.
        If sTipoCliPro <> "Cliente" Then
            GridVtosViewT.Columns("imgImpresionRec").Visible = False
        Else
            GridVtosViewT.Columns("strSuDocumento").Visible = False
        End If

        ' Summaries are cleared before they are added, so calling this routine again does not
        ' stack a second Sum on the same column.
        GridVtosViewT.GroupSummary.Clear()
        GridVtosViewT.Columns("numImporteVto").Summary.Clear()
        GridVtosViewT.Columns("numPendienteVto").Summary.Clear()

        ' Footer totals for amount and pending amount use a two-decimal currency format in the
        ' current culture.
        GridVtosViewT.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                        {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
        GridVtosViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                        {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})

        ' The master table must be in DSG before any Relations.Add below can look it up through
        ' DSG.Tables(dtVtos.TableName).
        DSG.Tables.Add(dtVtos)

        'rellernar slue para forma de pago

        sConsSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"

        ' Attaches a lookup to the numCdFormaPago column. The lookup shows the FormasPago name
        ' instead of the stored code.
        objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, GridVtosViewT, "numCdFormaPago",
                                        "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        'rellernar slue para banco

        sConsSQL = "SELECT numID, strIBAN FROM " & sNomTablaBanco

        ' The stored numCdCtaBancaria value is a bank row numID, and the lookup displays that
        ' row's strIBAN. This is why the master column is captioned "IBAN".
        objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, GridVtosViewT, "numID",
                                              "Banco", 80, "strIBAN", "IBAN", 300, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

        '----------------------------------


        'crer la vista de facturas vinculadas a los vencimientos

        If bPendiente = False Then


            ' The temporary selection checkbox is shown only in pending mode, which is the Else
            ' branch below.
            GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
            'FACTURAS


            sConsSQL = "SELECT DISTINCT " & sTablaFac & "." & sNombreCliPro & ", " & sTablaFac & ".strNumFactura, " & sTablaFac & ".strSuDocumento, " & sTablaFac & ".strSerie, " &
                sTablaFac & ".fecFecha, " & sTablaFac & ".fecFechaEntrega, " & sTablaFac & ".fecFechaSolicitud, " & sTablaFac & ".numImpBruto, " & sTablaFac & ".numDtoTotal, " & sTablaFac & ".numPorDtoPP, " & sTablaFac & ".numDescuentoPP, " &
                sTablaFac & ".numTotalImporte, " & sTablaFac & ".numTotalIva, " & sTablaFac & ".numTotalFactura, " & sTablaFac & ".strObserva, " & sTablaFac & ".memNotas " &
                "FROM " & sTablaFac & " INNER JOIN " & sTablaVtos & " ON " & sTablaFac & ".strNumFactura = " & sTablaVtos & ".strNumFactura "

            DG.sDatosGridView = New String(,) {
                {"Nº Factura", "strNumFactura", "120", "Texto"},
                {"Nombre", sNombreCliPro, "200", "Texto"},
                {"Su Documento", "strSuDocumento", "95", "Texto"},
                {"Fecha", "fecFecha", "95", "Fecha"},
                {"Fecha Inicio", "fecFechaSolicitud", "95", "Fecha"},
                {"Fecha Devolución", "fecFechaEntrega", "95", "Fecha"},
                {"Importe Bruto", "numImpBruto", "95", "Importe"},
                {"Descuento Material", "numDtoTotal", "95", "Importe"},
                {"% Descuento Comercial", "numPorDtoPP", "60", "Porcentaje"},
                {"Importe Descuento Comercial", "numDescuentoPP", "95", "Importe"},
                {"Base Imponible", "numTotalImporte", "95", "Importe"},
                {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                {"Importe Total", "numTotalFactura", "95", "Importe"},
                {"Observaciones", "strObserva", "300", "Texto"},
                {"Notas", "memNotas", "200", "Texto"},
                {" ", "bolSeleccion", "40", "CheckBox"}
                }

            ' Invoice query has no filter. It loads every invoice that has at least one due item,
            ' and the relation then shows under each master row only the matching invoice.
            ' DISTINCT collapses the join, so an invoice with three due items yields one row, not
            ' three.
            dtFacturas = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridFacturasViewT, "Facturas", DG.sDatosGridView, "Facturas Vinculadas", sTablaFac, sConsSQL, False, False, False, False, False, Nothing)

            ' The invoice detail shows no footer, so no totals appear at this level.
            GridFacturasViewT.OptionsView.ShowFooter = False

            GridFacturasViewT.OptionsView.ShowViewCaption = False

            ' Relation "Facturas" links strNumFactura on both sides. Passing False creates no
            ' constraints, so child rows without a parent, or repeated parent keys, do not raise
            ' errors.
            DSG.Tables.Add(dtFacturas)
            DSG.Relations.Add("Facturas",
            DSG.Tables(dtVtos.TableName).Columns("strNumFactura"),
            DSG.Tables(dtFacturas.TableName).Columns("strNumFactura"), False)

            'ASIENTOS
            If sTipoCliPro = "Cliente" Then
                ' Client entries come from cash movements flagged as collections (bolCobro = 1).
                ' The supplier branch below uses bolCobro = 0.
                sConsSQL = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDIARIO LEFT OUTER JOIN CajaMovi ON dbo.XDIARIO.ASIEN = dbo.CajaMovi.numAsiento WHERE CajaMovi.bolCobro = 1"
            Else
                ' Non-client side: the same query, but restricted to cash movements that are not
                ' flagged as collections.
                sConsSQL = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDIARIO LEFT OUTER JOIN CajaMovi ON dbo.XDIARIO.ASIEN = dbo.CajaMovi.numAsiento WHERE CajaMovi.bolCobro = 0"
            End If

            DG.sDatosGridView = New String(,) {
                {"Nº Asiento", "ASIEN", "80", "Entero"},
                {"Fecha", "FECHA", "95", "Fecha"},
                {"Cuenta", "SUBCTA", "90", "Texto"},
                {"Título", "TITULO", "150", "Texto"},
                {"Concepto", "CONCEPTO", "150", "Texto"},
                {"Debe", "EURODEBE", "95", "Importe"},
                {"Haber", "EUROHABER", "95", "Importe"},
                {"Base Imponible", "BASEEURO", "95", "Importe"},
                {"% IVA.", "IVA", "95", "Porcentaje"},
                {"% RE", "RECEQUIV", "95", "Porcentaje"},
                {"Nº Factura", "sDOCUMENTO", "120", "Texto"},
                {"Serie", "sCLAVE", "95", "Texto"},
                {"Su Documento", "DOCUMENTO", "95", "Texto"},
                {"Traspasado.", "BOLTRAS", "80", "CheckBox"}
                }


            ' Accounting-entry detail, built on its own view and loaded from the query chosen
            ' above.
            dTAsientos = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridAsientosViewT, "Asiento", DG.sDatosGridView, "Asiento Vinculado", "XDiario", sConsSQL, False, False, False, False, False, Nothing)


            ' Debit and credit totals are cleared and then re-added, for the same reason as the
            ' master summaries.
            GridAsientosViewT.Columns("EURODEBE").Summary.Clear()
            GridAsientosViewT.Columns("EUROHABER").Summary.Clear()


            GridAsientosViewT.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                                                                   {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            GridAsientosViewT.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                                                           {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})

            ' Footer shown so that the debit and credit sums are visible under each entry list.
            GridAsientosViewT.OptionsView.ShowFooter = True

            GridAsientosViewT.OptionsView.ShowViewCaption = False

            ' Entries attach to a due item when the entry's sDOCUMENTO equals the due item's
            ' strNumRecibo.
            DSG.Tables.Add(dTAsientos)
            DSG.Relations.Add("Asientos",
            DSG.Tables(dtVtos.TableName).Columns("strNumRecibo"),
            DSG.Tables(dTAsientos.TableName).Columns("sDOCUMENTO"), False)

            'REMESAS 
            If sTipoCliPro = "Cliente" Then
                ' Remittances exist only for clients. Suppliers get no "Remesa" table, relation or
                ' lookups at all.
                sConsSQL = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " &
                "RemesasCli.strNumRemesa, RemesasCli.fecFechaRemesa, RemesasCli.numAsiento, RemesasCli.numImporteVto, RemesasCli.numCdCtaBancariaCli, RemesasCli.numCdCtaBancaria, RemesasCli.numCdCliente, " &
                "RemesasCli.strNombre, RemesasCli.fecFechaVto " &
                "FROM " & sTablaVtos & " INNER JOIN RemesasCli On " & sTablaVtos & ".strNumRecibo = RemesasCli.strNumRecibo"


                ' Remittance layout. Caption and name columns follow sTipoCliPro, and the code
                ' column uses the party code field name held in sNombreCdCliPro.
                DG.sDatosGridView = New String(,) {
                    {"Nº Recibo", "strNumRecibo", "120", "Texto"},
                    {"Nº Remesa", "strNumRemesa", "120", "Texto"},
                    {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                    {"Fecha Remesa", "fecFechaRemesa", "95", "Fecha"},
                    {"Importe", "numImporteVto", "95", "Importe"},
                    {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                    {"Forma de Pago", "numCdFormaPago", "150", "Entero"},
                    {"Banco Remesa", "numCdCtaBancaria", "200", "Entero"},
                    {"Banco " & sTipoCliPro, "numCdCtaBancariaCli", "200", "Entero"},
                    {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"},
                    {"Código", sNombreCdCliPro, "90", "Entero"},
                    {sTipoCliPro, "strNombre", "300", "Texto"}
                    }

                ' Builds the remittance detail view and returns its table, loaded from the
                ' client-side remittance query above.
                dtRemesas = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridRemesaViewT, "Remesas", DG.sDatosGridView, "Remesa",
                                                               "RemesasCli", sConsSQL, False, False, False, False, False, Nothing)

                ' Each remittance row hangs under the due item that has the same receipt number.
                DSG.Tables.Add(dtRemesas)
                DSG.Relations.Add("Remesa",
                DSG.Tables(dtVtos.TableName).Columns("strNumRecibo"),
                DSG.Tables(dtRemesas.TableName).Columns("strNumRecibo"), False)


                'bancos remesa
                sConsSQL = "SELECT numID, strIBAN FROM " & sNomTablaBanco
                ' Two bank lookups are attached to the same view over the same bank table: the
                ' first for the remittance's own account, the second for the client's account.
                ' Both display strIBAN for a stored numID.
                objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, GridRemesaViewT, "numID",
                                            "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)


                'bancos cliente
                sConsSQL = "SELECT numID, strIBAN FROM " & sNomTablaBanco
                objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, GridRemesaViewT, "numID",
                                            "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancariaCli", False, False, False, "", "", 0, False, Nothing)

                'formas de pago
                sConsSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
                ' Payment method lookup for the remittance view, matching the one on the master
                ' view.
                objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, Me.GridRemesaViewT, "numCdFormaPago",
                                              "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

                GridRemesaViewT.OptionsView.ShowViewCaption = False

                'fin de remesas
            End If

            'CAJA NO ESTA FILTRADO

            If sTipoCliPro = "Cliente" Then

                ' Client cash movements: only non-direct entries (bolDirecto = 0) that are
                ' collections. They are joined to due items by receipt number and listed newest
                ' due date first.
                sConsSQL = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " &
                "CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, " & sTablaVtos & ".fecFechaVto, CajaMovi.numCodigo, CajaMovi.strNombre, " &
                "CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.bolPago, CajaMovi.numAsiento, CajaMovi.bolDirecto, " &
                "CajaMovi.strNumDocDirecto, CajaMovi.bolCobro, CajaMovi.strCuentaCaja, CajaMovi.strCuentaConta " &
                "FROM " & sTablaVtos & " INNER JOIN CajaMovi ON " & sTablaVtos & ".strNumRecibo = CajaMovi.strNumRecibo " &
                "WHERE CajaMovi.bolDirecto = 0 AND CajaMovi.bolCobro = 1 ORDER BY " & sTablaVtos & ".fecFechaVto DESC"

            Else

                ' Supplier cash movements: the same join and ordering as the client query, but
                ' selecting non-direct payments (bolPago = 1) instead of collections.
                sConsSQL = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " &
                "CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, " & sTablaVtos & ".fecFechaVto, CajaMovi.numCodigo, CajaMovi.strNombre, " &
                "CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.bolPago, CajaMovi.numAsiento, CajaMovi.bolDirecto, " &
                "CajaMovi.strNumDocDirecto, CajaMovi.bolCobro, CajaMovi.strCuentaCaja, CajaMovi.strCuentaConta " &
                "FROM " & sTablaVtos & " INNER JOIN CajaMovi ON " & sTablaVtos & ".strNumRecibo = CajaMovi.strNumRecibo " &
                "WHERE CajaMovi.bolDirecto = 0 AND CajaMovi.bolPago = 1 ORDER BY " & sTablaVtos & ".fecFechaVto DESC"

            End If

            ' Cash movement layout. "Documento" shows the movement's strFormaPago text, while
            ' numCdFormaPago gets a lookup further down.
            DG.sDatosGridView = New String(,) {
                {"Nº Recibo", "strNumRecibo", "130", "Texto"},
                {"Importe", "numImporte", "95", "Importe"},
                {"Documento", "strFormaPago", "120", "Texto"},
                {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"},
                {"Forma de Pago", "numCdFormaPago", "120", "Entero"},
                {"Caja", "strCdCaja", "120", "Texto"},
                {"Fecha Caja", "fecFechaCaja", "95", "Fecha"},
                {"Cuenta Caja", "strCuentaCaja", "100", "Texto"},
                {"Fecha Documento", "fecFechaDoc", "95", "Fecha"},
                {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                {"Código", sNombreCdCliPro, "90", "Entero"},
                {sTipoCliPro, "strNombre", "300", "Texto"},
                {"Cuenta Documento", "strCuentaConta", "100", "Texto"},
                {"Nº Documento", "strNumDocDirecto", "120", "Texto"}
                }

            ' Builds the cash movement detail view and returns its table.
            dtCaja = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridCajaViewT, "Caja", DG.sDatosGridView,
                                                           "Movimientos Caja", "CajaMovi", sConsSQL, False, False, False, False, False, Nothing)

            ' dtCaja must be added here, before the "Talones" relation further down uses it as a
            ' parent.
            DSG.Tables.Add(dtCaja)
            DSG.Relations.Add("Caja",
                DSG.Tables(dtVtos.TableName).Columns("strNumRecibo"),
                DSG.Tables(dtCaja.TableName).Columns("strNumRecibo"), False)


            GridCajaViewT.OptionsView.ShowViewCaption = False

            'formas de pago

            sConsSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            ' Payment method lookup on the cash movement view.
            objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, Me.GridCajaViewT, "numCdFormaPago",
                                          "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

            'AGRUPACIONES
            sConsSQL = "SELECT DISTINCT  " & Me.sTablaVtos & ".strNumRecibo, " & Me.sTablaVtos & ".strNumFactura, " & Me.sTablaVtos & ".fecFechaVto, " & Me.sTablaVtos & ".numImporteVto, " & Me.sTablaVtos & ".numPendienteVto, " & Me.sTablaVtos & ".bolPendiente, " & Me.sTablaVtos & ".bolCobrado, " &
            Me.sTablaVtos & ".bolAgrupado, " & Me.sTablaVtos & ".bolRemesado, " & Me.sTablaVtos & ".bolDevolucion, " & Me.sTablaVtos & ".strNumAgrupacion, " &
            Me.sTablaVtos & ".numCdFormaPago, " & Me.sTablaVtos & "." & Me.sNombreCdCliPro & ", " & Me.sTablaVtos & ".numCdCtaBancaria, " & Me.sTablaVtos & ".strNombre " &
        "FROM " & Me.sTablaVtos &
                " ORDER BY " & Me.sTablaVtos & ".fecFechaVto DESC"

            ' Grouping layout. The grouping table is read from the due-item table itself, with no
            ' filter and with DISTINCT.
            DG.sDatosGridView = New String(,) {
                {"Nº Recibo", "strNumRecibo", "130", "Texto"},
                {"Nº Factura", "strNumFactura", "120", "Texto"},
                {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                {"Importe", "numImporteVto", "95", "Importe"},
                {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                {"Forma de Pago", "numCdFormaPago", "180", "Entero"},
                {"Banco ID", "numCdCtaBancaria", "200", "Entero"},
                {"Nº Remesa", "strNumRemesa", "120", "Texto"},
                {"Agrupado", "bolAgrupado", "90", "CheckBox"},
                {"Nº Agrupación", "strNumAgrupacion", "120", "Texto"}
                }

            ' The band caption tells the user how to exclude a receipt from a grouping. The table
            ' name passed in is sTablaAgruVtos, not the due-item table.
            dTAgrupaciones = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridAgrupacionesViewT, "Recibos Incluídos             Seleccione un Recibo y Pulse la Tecla SUPR para Excluirlo de la Agrupación",
                                                               DG.sDatosGridView, "Composición Agrupación", sTablaAgruVtos, sConsSQL, False, False, False, False, False, Nothing)

            ' Amount and pending totals on the grouping view are reset and re-added, so each
            ' grouping shows its own sums in the footer.
            GridAgrupacionesViewT.Columns("numImporteVto").Summary.Clear()
            GridAgrupacionesViewT.Columns("numPendienteVto").Summary.Clear()
            GridAgrupacionesViewT.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
            GridAgrupacionesViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})

            GridAgrupacionesViewT.OptionsView.ShowFooter = True

            GridAgrupacionesViewT.OptionsView.ShowViewCaption = False

            ' Parent strNumRecibo is matched to child strNumAgrupacion. A grouping receipt
            ' numbered R-10 therefore lists every due item whose strNumAgrupacion is R-10, while
            ' ordinary receipts usually show no grouping children.
            DSG.Tables.Add(dTAgrupaciones)
            DSG.Relations.Add("Agrupaciones",
                DSG.Tables(dtVtos.TableName).Columns("strNumRecibo"),
                DSG.Tables(dTAgrupaciones.TableName).Columns("strNumAgrupacion"), False)

            ' Payment method lookup on the grouping view.
            sConsSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, Me.GridAgrupacionesViewT, "numCdFormaPago",
                                          "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

            'bancos

            sConsSQL = "SELECT numID, strIBAN FROM " & sNomTablaBanco
            ' Bank lookup on the grouping view. The stored numID is shown as strIBAN.
            objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, GridAgrupacionesViewT, "numID",
                                                "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

            'documentos

            If sTipoCliPro = "Cliente" Then
                ' Client documents are the Caja_Docu rows typed 'Cobro'. Suppliers take the 'Pago'
                ' rows in the query below.
                sConsSQL = "SELECT " & Me.sTablaVtos & ".strNumRecibo, Caja_Docu.strTipoDoc, Caja_Docu.numImporteDoc, Caja_Docu.strNumTalon, " &
               "Caja_Docu.fecFechaDoc, Caja_Docu.fecFechaVtoDoc, Caja_Docu.strEntidad, Caja_Docu.strSucursal, " &
               "Caja_Docu.strDC, Caja_Docu.strCtaBanc, Caja_Docu.strCuentaDoc, Caja_Docu.strTipo " &
                "FROM " & Me.sTablaVtos & " INNER JOIN  Caja_Docu ON " & Me.sTablaVtos & ".strNumRecibo = Caja_Docu.strNumRecibo " &
                "WHERE Caja_Docu.strTipo='Cobro' ORDER BY " & Me.sTablaVtos & ".fecFechaVto DESC"
            Else

                ' Supplier documents: the same columns and join as the client query, but
                ' restricted to rows typed 'Pago'.
                sConsSQL = "SELECT " & Me.sTablaVtos & ".strNumRecibo, Caja_Docu.strTipoDoc, Caja_Docu.numImporteDoc, Caja_Docu.strNumTalon, " &
                "Caja_Docu.fecFechaDoc, Caja_Docu.fecFechaVtoDoc, Caja_Docu.strEntidad, Caja_Docu.strSucursal, " &
                "Caja_Docu.strDC, Caja_Docu.strCtaBanc, Caja_Docu.strCuentaDoc, Caja_Docu.strTipo " &
                 "FROM " & Me.sTablaVtos & " INNER JOIN  Caja_Docu ON " & Me.sTablaVtos & ".strNumRecibo = Caja_Docu.strNumRecibo " &
                 "WHERE Caja_Docu.strTipo='Pago' ORDER BY " & Me.sTablaVtos & ".fecFechaVto DESC"

            End If


            ' Cash document layout. It carries the document's amount, type, number, dates and bank
            ' details.
            DG.sDatosGridView = New String(,) {
                {"Nº Recibo", "strNumRecibo", "120", "Texto"},
                {"Importe", "numImporteDoc", "95", "Importe"},
                {"Tipo Documento", "strTipoDoc", "120", "Texto"},
                {"Nº Documento", "strNumTalon", "150", "Texto"},
                {"Fecha Documento", "fecFechaDoc", "95", "Fecha"},
                {"Fecha Vencimiento", "fecFechaVtoDoc", "95", "Fecha"},
                {"Entidad", "strEntidad", "80", "Texto"},
                {"Sucursal", "strSucursal", "80", "Texto"},
                {"D.C.", "strDC", "50", "Texto"},
                {"Nº Cuenta", "strCtaBanc", "100", "Texto"},
                {"Cuenta Documento", "strCuentaDoc", "120", "Texto"}
                }

            ' Builds the document detail view and returns its table.
            dtDocumentos = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridTalonViewT, "Documentos", DG.sDatosGridView,
                                                              "Documento Caja", "Caja_Docu", sConsSQL, False, False, False, False, False, Nothing)

            DSG.Tables.Add(dtDocumentos)
            ' This relation's parent is the cash movement table, not the master. Documents
            ' therefore appear one level deeper, under each cash movement, matched by receipt
            ' number.
            DSG.Relations.Add("Talones",
                DSG.Tables(dtCaja.TableName).Columns("strNumRecibo"),
                DSG.Tables(dtDocumentos.TableName).Columns("strNumRecibo"), False)


            GridTalonViewT.OptionsView.ShowViewCaption = False

        Else

            'AGRUPACIONES
            sConsSQL = "SELECT DISTINCT  " & Me.sTablaVtos & ".strNumRecibo, " & Me.sTablaVtos & ".strNumFactura, " & Me.sTablaVtos & ".fecFechaVto, " & Me.sTablaVtos & ".numImporteVto, " & Me.sTablaVtos & ".numPendienteVto, " & Me.sTablaVtos & ".bolPendiente, " & Me.sTablaVtos & ".bolCobrado, " &
            Me.sTablaVtos & ".bolAgrupado, " & Me.sTablaVtos & ".bolRemesado, " & Me.sTablaVtos & ".bolDevolucion, " & Me.sTablaVtos & ".strNumAgrupacion, " &
            Me.sTablaVtos & ".numCdFormaPago, " & Me.sTablaVtos & "." & Me.sNombreCdCliPro & ", " & Me.sTablaVtos & ".numCdCtaBancaria, " & Me.sTablaVtos & ".strNombre " &
        "FROM " & Me.sTablaVtos &
                " ORDER BY " & Me.sTablaVtos & ".fecFechaVto DESC"

            ' Pending mode: the same grouping layout as in the full branch, and the only detail
            ' level built here.
            DG.sDatosGridView = New String(,) {
                {"Nº Recibo", "strNumRecibo", "130", "Texto"},
                {"Nº Factura", "strNumFactura", "120", "Texto"},
                {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                {"Importe", "numImporteVto", "95", "Importe"},
                {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                {"Forma de Pago", "numCdFormaPago", "180", "Entero"},
                {"Banco ID", "numCdCtaBancaria", "200", "Entero"},
                {"Nº Remesa", "strNumRemesa", "120", "Texto"},
                {"Agrupado", "bolAgrupado", "90", "CheckBox"},
                {"Nº Agrupación", "strNumAgrupacion", "120", "Texto"}
                }

            ' Same grouping view construction as in the full branch.
            dTAgrupaciones = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, Me.GridAgrupacionesViewT, "Recibos Incluídos             Seleccione un Recibo y Pulse la Tecla SUPR para Excluirlo de la Agrupación",
                                                               DG.sDatosGridView, "Composición Agrupación", sTablaAgruVtos, sConsSQL, False, False, False, False, False, Nothing)

            ' Grouping totals are rebuilt so that repeated calls keep a single Sum per column.
            GridAgrupacionesViewT.Columns("numImporteVto").Summary.Clear()
            GridAgrupacionesViewT.Columns("numPendienteVto").Summary.Clear()
            GridAgrupacionesViewT.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
            GridAgrupacionesViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})

            GridAgrupacionesViewT.OptionsView.ShowFooter = True

            GridAgrupacionesViewT.OptionsView.ShowViewCaption = False

            ' Same "Agrupaciones" relation as in the full branch: grouping receipt number to
            ' member strNumAgrupacion.
            DSG.Tables.Add(dTAgrupaciones)
            DSG.Relations.Add("Agrupaciones",
                DSG.Tables(dtVtos.TableName).Columns("strNumRecibo"),
                DSG.Tables(dTAgrupaciones.TableName).Columns("strNumAgrupacion"), False)

            ' Payment method lookup for the grouping view in pending mode.
            sConsSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, Me.GridAgrupacionesViewT, "numCdFormaPago",
                                          "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

            'bancos

            sConsSQL = "SELECT numID, strIBAN FROM " & sNomTablaBanco
            ' Bank lookup for the grouping view in pending mode.
            objDesignerGridBand.LlenarSlueEnGrid(sConsSQL, GridAgrupacionesViewT, "numID",
                                                "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

        End If

        ' The master is bound only after every child table and relation is in DSG, so the grid can
        ' find them as detail levels through dtVtos.
        GridTesoreria.DataSource = dtVtos

        ' The window name sets footer and grouping behaviour. Any name that is not listed leaves
        ' the footer settings as they were.
        Select Case sNombreVentana
            Case "Tesorería", "GestionCajas"
                GridVtosViewT.OptionsView.ShowFooter = True
                ' Treasury and cash-management windows get group sums for amount and pending
                ' amount.
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numImporteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
            Case "RemesasClientes"
                GridVtosViewT.OptionsView.ShowFooter = True
                ' Remittance windows group by party name at level 1 before adding the same two
                ' sums.
                objFunciones.CrearGrupoGRID(GridTesoreria, GridVtosViewT, "strNombre", True, 1)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numImporteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
            Case "Clientes", "Proveedores"
                ' Party windows show a single party's due items, so the name column is hidden and
                ' no footer is shown.
                GridVtosViewT.OptionsView.ShowFooter = False
                GridVtosViewT.Columns("strNombre").Visible = False
            Case "Factura"
                GridVtosViewT.OptionsView.ShowFooter = False

        End Select


        ' Any groups created above start expanded.
        GridVtosViewT.ExpandAllGroups()

        ' Both grouping buttons are hidden every time the grid reloads.
        btnAgruVtosFactura.Visible = False
        btnAgruVtosCliPro.Visible = False

        Select Case sNombreVentana
            ' The listed windows get no check-mark selection. Only other window names build a
            ' GridCheckMarksSelection over the master view.
            Case "Tesorería", "Factura", "Clientes", "Proveedores", "RemesasClientes", "GestionCajas", "Representantes"
            Case Else
                Dim oCheckMarksSelection As New GridCheckMarksSelection(Me.GridVtosViewT)
        End Select

        ' RowCount counts visible rows after the filter and grouping are applied. With zero rows
        ' the grid stays hidden and scBuscar is left untouched.
        If GridVtosViewT.RowCount > 0 Then
            GridTesoreria.Visible = True
            scBuscar.Visible = True
        Else
            GridTesoreria.Visible = False
        End If

        ' bPrimeraVEz ends up True only when chkAgrupar is checked. The next call passes this
        ' value to CrearColumnasGrid.
        bPrimeraVEz = True

        ' When grouping is on, the view is grouped by party name, expanded, and the footer is
        ' forced on regardless of the window case above.
        If chkAgrupar.Checked Then
            objFunciones.CrearGrupoGRID(Me.GridTesoreria, GridVtosViewT, "strNombre", True, 1)
            GridVtosViewT.ExpandAllGroups()
            GridVtosViewT.OptionsView.ShowFooter = True
        Else
            Me.bPrimeraVEz = False
            ' When grouping is off, any existing grouping on the name column is removed.
            GridVtosViewT.Columns("strNombre").UnGroup()
        End If

    End Sub


End Class
