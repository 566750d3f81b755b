' Loads contracts with their invoiced and pending totals into a three-level DevExpress grid:
' contracts grouped by client, their lots beneath them, and each lot's invoices beneath those.
' CargarContratos builds one query per level, has objDesignerGridBand create the columns and
' return each filled DataTable, and links the tables with DataSet relations on contract ID and lot
' ID. Two RowCellStyle handlers colour the invoiced-total cell by comparing it with the planned
' amount. The Load handler sets up searching and row colouring, and bPrimeracon tells every column
' build whether a load has already run.
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Public Class ctlContratos

    ''' <summary>
    ''' False until the first CargarContratos call finishes, then True for the life of the control;
    ''' every CrearColumnasGrid call receives it.
    ''' </summary>
    Private bPrimeracon As Boolean

    ''' <summary>
    ''' A positive nCliente filters only the contract query; zero or a negative value loads every
    ''' contract. The lot and invoice queries are never filtered by client, so they always load in
    ''' full.
    ''' </summary>
    Public Sub CargarContratos(Optional nCliente As Long = 0)
        Dim sSQL As String
        Dim oGridBand As clsDesignerGridBand
        Dim tabla As DataTable, tablaLotes As DataTable, tablaFact As DataTable
        Dim odglCONTRA As DiseñoGrid
        Dim ds As DataSet
        Dim sWhere As String

        ' One layout object serves all three levels: sDatosGridView is overwritten before each
        ' CrearColumnasGrid call, so each assignment must stay directly ahead of the call that
        ' uses it.
        odglCONTRA = New DiseñoGrid '' Siempre
        ds = New DataSet

        ' When nCliente is not positive, sWhere stays Nothing and adds nothing to the SQL.
        If nCliente > 0 Then sWhere = " WHERE Contratos.numCdCliente=" & nCliente

        ' The LEFT OUTER JOIN keeps contracts that have no invoices. For those rows SUM finds
        ' nothing, so numTot and numPend come back NULL; numPend is filled in after loading.
        sSQL = "SELECT DISTINCT SUM(FacClientes.numTotalFactura) AS numTot, Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, " &
               "Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal, Contratos.strNomCliente, " &
               "Contratos.numTotal - SUM( FacClientes.numTotalFactura) AS numPend FROM Contratos LEFT OUTER JOIN " &
               "FacClientes ON Contratos.numID = FacClientes.numCdContrato " & sWhere & " GROUP BY Contratos.strContrato, Contratos.numID, " &
               "Contratos.fecFechaInicio, Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal, Contratos.strNomCliente ORDER BY Contratos.fecFechaInicio"
        ' Each entry gives a caption, the query column it binds to, a width and a display type.
        odglCONTRA.sDatosGridView = {{"ID", "numID", "50", "Entero"},
                                    {"Cliente", "strNomCliente", "450", "Texto"},
                                    {"Contrato", "strContrato", "350", "Texto"},
                                    {"Fecha Inicio", "fecFechaInicio", "100", "Fecha"},
                                    {"Fecha Fin", "fecFechaFin", "100", "Fecha"},
                                    {"Base Imponible", "numBaseImp", "110", "Importe"},
                                    {"I.V.A.", "numIva", "80", "Importe"},
                                    {"Importe Total", "numTotal", "110", "Importe"},
                                    {"Total Facturado", "numTot", "110", "Importe"},
                                    {"Total Pendiente", "numPend", "110", "Importe"}}

        '' Padre
        oGridBand = objDesignerGridBand
        ' The returned DataTable must be added to ds before any relation can reference it by name.
        tabla = oGridBand.CrearColumnasGrid(grdControl, grdControlView, "Contratos", odglCONTRA.sDatosGridView, "Contratos", "Contratos", sSQL, False, bPrimeracon, False, False, False, Nothing)

        ds.Tables.Add(tabla)

        ' Contracts without invoices still owe their full amount.
        For Each fila As DataRow In tabla.Rows
            ' Example: a contract with numTotal 1000 and no invoices comes back with numTot and
            ' numPend NULL, and numPend becomes 1000 here. numTot stays NULL.
            If IsDBNull(fila("numPend")) Then fila("numPend") = fila("numTotal")
        Next

        ' Groups the top-level view by client name, expanded later by ExpandAllGroups.
        objFunciones.CrearGrupoGRID(Me.grdControl, Me.grdControlView, "strNomCliente", True, 1)

        ' The ID columns stay in the tables because the relations key on them; they are only
        ' hidden from view.
        grdControlView.Columns.Item("numID").Visible = False
        grdControlView.Columns.Item("strNomCliente").Visible = False
        '' Contratos_Partidas
        sSQL = "SELECT Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, " &
               "Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal, " &
               "SUM(FacClientes.numTotalFactura) AS numTot, Contratos_Partidas.numIDContrato FROM Contratos_Partidas LEFT OUTER JOIN " &
               "FacClientes ON Contratos_Partidas.numID = FacClientes.numCdPartida " &
               "GROUP BY Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, " &
               "Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal, " &
               "Contratos_Partidas.numIDContrato ORDER BY Contratos_Partidas.fecFechaInicio  "
        ' numIDContrato is loaded because the "Lotes" relation joins on it.
        odglCONTRA.sDatosGridView = {{"ID", "numID", "50", "Entero"},
                                    {"ID", "numIDContrato", "50", "Entero"},
                                    {"Contrato", "strPartida", "350", "Texto"},
                                    {"Fecha Inicio", "fecFechaInicio", "100", "Fecha"},
                                    {"Fecha Fin", "fecFechaFin", "100", "Fecha"},
                                    {"Base Imponible", "numBaseImp", "110", "Importe"},
                                    {"I.V.A.", "numIva", "80", "Importe"},
                                    {"Importe Total", "numTotal", "110", "Importe"},
                                    {"Total Facturado", "numTot", "110", "Importe"}}

        oGridBand = objDesignerGridBand
        ' Fills the lot level, a detail view of grdControl.
        tablaLotes = oGridBand.CrearColumnasGrid(Me.grdControl, Me.BandedGridLotes, "Partidas / Lotes", odglCONTRA.sDatosGridView,
                                                  "Partidas / Lotes",
                                                  "Contratos_Partidas", sSQL, False, bPrimeracon, False, False, False, Nothing)
        ds.Tables.Add(tablaLotes)

        Me.BandedGridLotes.Columns.Item("numID").Visible = False
        Me.BandedGridLotes.Columns.Item("numIDContrato").Visible = False

        ' Links contract numID to lot numIDContrato. The False means no constraint is created, so
        ' lots whose contract was filtered out by nCliente raise no error.
        ds.Relations.Add("Lotes", ds.Tables(tabla.TableName).Columns("numID"), ds.Tables(tablaLotes.TableName).Columns("numIDContrato"), False)
        Me.BandedGridLotes.OptionsView.ShowBands = False

        ' Only invoices tied to a contract (numCdContrato greater than 0) are loaded.
        sSQL = "SELECT strObserva, memNotas, strNumFactura, numCdCliente, strNomCliente, fecFecha, fecFechaSolicitud, " &
                        "fecFechaEntrega, numTotalImporte, numTotalFactura, numCdPartida, numCdContrato FROM " &
                        "FacClientes WHERE numCdContrato>0"

        ' numCdContrato and numCdPartida are declared as text here; the LlenarSlueEnGrid calls
        ' below give them lookups from the contract and lot tables.
        odglCONTRA.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"},
                                    {"Contrato", "numCdContrato", "200", "Texto"},
                                    {"Partída / Lote", "numCdPartida", "200", "Texto"},
                                    {"Fecha Factura", "fecFecha", "90", "Fecha"},
                                    {"Fecha Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                    {"Fecha Fin", "fecFechaEntrega", "90", "Fecha"},
                                    {"Base Imponible", "numTotalImporte", "90", "Importe"},
                                    {"Importe Total", "numTotalFactura", "80", "Importe"},
                                    {"Evento", "strObserva", "300", "Memo"},
                                    {"Notas", "memNotas", "400", "Memo"}}

        oGridBand = objDesignerGridBand
        tablaFact = oGridBand.CrearColumnasGrid(Me.grdControl, Me.BandedGridFactu, "Facturas", odglCONTRA.sDatosGridView,
                                                 "Facturas",
                                                 "FacClientes", sSQL, False, bPrimeracon, False, False, False, Nothing)
        ds.Tables.Add(tablaFact)
        BandedGridFactu.OptionsView.ShowBands = False

        sSQL = "SELECT numID, strContrato FROM Contratos"
        ' Gives the invoice view's numCdContrato column a lookup on Contratos, with numID as the
        ' stored value and strContrato as the shown name.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, Me.BandedGridFactu, "numID", "ID", 60,
                                      "strContrato", "Contrato", 150, "numCdContrato", False, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT numID, strPartida FROM Contratos_Partidas"
        ' Same lookup for numCdPartida, drawn from Contratos_Partidas.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, Me.BandedGridFactu, "numID", "ID", 60,
                                      "strPartida", "Partída / Lote", 150, "numCdPartida", False, False, False, "", "", 0, False, Nothing)

        '' Crear los sumatorios
        Me.BandedGridFactu.Columns("numTotalImporte").Summary.Clear()
        ' Existing summaries are cleared first so a reload does not stack duplicate footer sums.
        Me.BandedGridFactu.Columns("numTotalFactura").Summary.Clear()

        ' Footer sums use {0:c2}, currency with two decimals in the current culture.
        Me.BandedGridFactu.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
           {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})

        Me.BandedGridFactu.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
           {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})


        ' Adds matching per-group sums for the same two amount columns.
        objFunciones.CrearSumatorioGrupoGRID(Me.grdControl, Me.BandedGridFactu, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(Me.grdControl, Me.BandedGridFactu, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Invoices attach to lots through numCdPartida, not to contracts. An invoice whose
        ' numCdPartida matches no loaded lot has no parent row; with no constraint, this raises no
        ' error.
        ds.Relations.Add("Facturas", ds.Tables(tablaLotes.TableName).Columns("numID"), ds.Tables(tablaFact.TableName).Columns("numCdPartida"), False)
        BandedGridFactu.OptionsView.ShowFooter = True

        ' Binds only the contracts table, after all relations exist; the detail levels are reached
        ' through the relations of its DataSet.
        Me.grdControl.DataSource = tabla
        Me.grdControlView.ExpandAllGroups()  '' Siempre

        ' Set last, so a load that throws partway leaves it False.
        bPrimeracon = True
    End Sub

    ''' <summary>
    ''' Colours the lot's invoiced-total cell: red when below numTotal, lime when equal, gold when
    ''' above. Both values go through QuitarNuloN and then CInt, which rounds to whole units, so
    ''' invoiced 999.60 against 1000 counts as equal and shows lime.
    ''' </summary>
    Private Sub BandedGridLotes_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridLotes.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        If e.Column.FieldName = "numTot" Then
            ' The three comparisons are mutually exclusive, so only one colour applies.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) < CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) > CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same colouring rules to contract rows, comparing invoiced numTot with the
    ''' contract's numTotal.
    ''' </summary>
    Private Sub grdControlView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdControlView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        If e.Column.FieldName = "numTot" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) < CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) > CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub ctlContratos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Connects the search control scBuscar to the contract view.
        objBuscarGrid.InicializaControlBuscar(Me.grdControl, Me.grdControlView, "ctlContratos", scBuscar, False)
        ' Each instance attaches row colouring to one view. The field ends up holding the invoice
        ' view's instance after the next line.
        clsColorearREJILLA = New clsEventosBANDEDGRID(Me.grdControlView, True)
        clsColorearREJILLA = New clsEventosBANDEDGRID(Me.BandedGridFactu, True)

    End Sub


End Class
