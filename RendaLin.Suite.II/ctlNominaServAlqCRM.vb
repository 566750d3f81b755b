' Builds a monthly grid of numDietas amounts per operator from route-sheet rows and lets the user
' mark each expense line as paid, keeping a paid, partial or unpaid state for every day cell.
' CrearColumnas must run first: it defines the master table (one row per operator, 31 day amounts
' each paired with a hidden state column, and a total) and the detail table of expense lines, and
' links them on numCdOperario inside ds. CargarRejilla then fills both tables for seAño and nMes
' through LLenarRejilla and LLenarDetalles, after which MarcarCeldasPagadas upgrades day states
' from "sinpa" to "parcial" or "pagado" using the paid lines stored in the database. Edits and
' deletions in the detail view write straight to CRM_GastosEvento, then recompute the one affected
' day cell and the paid and pending totals through InfoImportes. The day states drive the cell
' colours in grdNominaView_RowCellStyle, and double-clicking the envelope column e-mails the
' operator a summary of the month.
Imports System.ComponentModel
Imports DevExpress.Compression.Interop
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.Internal
Imports Google.Apis.Drive.v3.Data

Public Class ctlNominaServAlqCRM

    ''' <summary>
    ''' Master table, one row per operator for the month; its schema comes from CrearColumnas, and
    ''' LLenarRejilla appends rows to this same object, so the column order there must match the
    ''' positional Rows.Add calls.
    ''' </summary>
    Dim dtNomina As New DataTable
    ''' <summary>
    ''' Detail table of expense lines joined to their event; filled by LLenarDetalles and tied to
    ''' dtNomina through the "Hojas" relation in ds.
    ''' </summary>
    Dim dtDetalles As New DataTable
    ''' <summary>
    ''' Holds dtNomina and dtDetalles plus the relation between them; CrearColumnas adds the tables,
    ''' CargarRejilla only clears their rows.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Year filter used by every query in this control; the caller sets it, together with nMes,
    ''' before CargarRejilla.
    ''' </summary>
    Public seAño As Integer
    ''' <summary>
    ''' Month number (1–12) used by every query here; LLenarRejilla, MarcarCeldasPagadas,
    ''' InfoImportes and the detail-edit handlers all read it.
    ''' </summary>
    Public nMes As Integer
    Dim dtDiasHojaRuta As New DataTable
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Set just before the code writes a detail cell itself, so the CellValueChanged raised by that
    ''' write exits at once instead of writing to the database again; the handler clears it again.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False

    ''' <summary>
    ''' Needs CargarRejilla to have run, because it looks up master rows already in the grid; it
    ''' only raises states, so a day with no paid line keeps the "sinpa" value LLenarRejilla stored.
    ''' </summary>
    Public Sub MarcarCeldasPagadas()
        ' Gets every route-sheet expense line of the month for all operators, joined to its event;
        ' only bolPagadoDietas, fDiaEvento and numCdOperario are used below.
        Dim sSQL As String = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numDietas, " &
            "CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, " &
            "CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, " &
            "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño & "' AND DATEPART(mm, fDiaEvento) = " &
            nMes & "  AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.numCdOperario"
        Dim dtHojas1 As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtHojas1.Rows.Count > 0 Then
            Dim drHojas1 As DataRow = dtHojas1.Rows(0)
            For Each drHojas1 In dtHojas1.Rows
                ' Unpaid lines change nothing here; only a paid line can move its day away from
                ' "sinpa".
                If drHojas1.Item("bolPagadoDietas") = True Then
                    Dim fechaReset As DateTime = CDate(drHojas1.Item("fDiaEvento"))
                    ' iMes holds the day of the month, which picks the state column: a line dated
                    ' on the 14th updates bolPagadoDietas14.
                    Dim iMes As Integer = fechaReset.Day
                    Dim fieldNamePagado As String = "bolPagadoDietas" & iMes
                    ' LocateByValue returns the first master row with this operator code; dtNomina
                    ' covers only nMes, so there is one row per operator.
                    grdNominaView.FocusedRowHandle = grdNominaView.LocateByValue("numCdOperario", CInt(drHojas1.Item("numCdOperario")))
                    ' Any unpaid line left for the same operator on the same day makes the day
                    ' "parcial", none makes it "pagado"; e.g. two lines on day 5 with one paid
                    ' gives "parcial". A day with several paid lines is visited once per line and
                    ' reaches the same result each time.
                    sSQL = "SELECT * FROM  CRM_GastosEvento WHERE bolPagadoDietas=0 AND fDiaEvento = '" & drHojas1.Item("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & drHojas1.Item("numCdOperario")
                    Dim dtHojas2 As DataTable = objFunciones.LlenarDataTable(sSQL)
                    If dtHojas2.Rows.Count > 0 Then
                        Dim drHojas2 As DataRow = dtHojas2.Rows(0)
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, fieldNamePagado, "parcial")
                    Else
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, fieldNamePagado, "pagado")
                    End If
                End If
            Next
        End If
        ' Refreshes the paid and pending totals shown in the navigation elements.
        InfoImportes()
    End Sub

    ''' <summary>
    ''' Reloads both tables for seAño and nMes and configures the two views; it relies on the
    ''' columns CrearColumnas created and leaves every day state at "sinpa" until
    ''' MarcarCeldasPagadas runs.
    ''' </summary>
    Public Sub CargarRejilla()
        ds.Clear()
        dtNomina.Clear()
        dtDetalles.Clear()
        ' LLenarRejilla appends into and returns this same dtNomina object, so the table held by
        ' ds and its relation stays the one bound to the grid.
        dtNomina = LLenarRejilla()
        grdNomina.Visible = True
        grdNominaView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdNominaView.Columns("strNombreMes").GroupIndex = -1
        ' Month names come from DATENAME and would otherwise sort as text; Custom mode hands the
        ' ordering to grdNominaView_CustomColumnSort, which compares numMes instead.
        grdNominaView.Columns("strNombreMes").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        AddHandler grdNominaView.CustomColumnSort, AddressOf grdNominaView_CustomColumnSort
        grdNominaView.Columns("strNombreMes").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        grdNominaView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(grdNominaView.Columns("strNombreMes"), DevExpress.Data.ColumnSortOrder.Ascending))

        objFunciones.CrearGrupoGRIDView(grdNomina, grdNominaView, "strNombreMes", True, 1)
        grdNominaView.Columns("numMes").Visible = False
        grdNominaView.Columns("numAño").Visible = False
        grdNominaView.Columns("numCdOperario").Visible = False

        ' The sum on numTotal is then replaced by a single Sum item; format {0:c0} is currency
        ' with no decimals, so 1234.6 is shown as 1235 with the culture's currency symbol.
        objFunciones.CrearSumatorioGrupoGRIDView(grdNomina, grdNominaView, "numTotal", "{0:c0}", DevExpress.Data.SummaryItemType.Sum)
        grdNominaView.Columns("numTotal").Summary.Clear()
        grdNominaView.Columns("numTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c0}")})

        grdHojasView.OptionsView.ShowViewCaption = False
        grdHojasView.Columns("numID").Visible = False
        grdHojasView.Columns("numIdEvento").Visible = False
        grdHojasView.Columns("numCdOperario").Visible = False
        ' Only these three detail columns are opened for editing; the detail view as a whole
        ' becomes editable through nbEditarRejilla.
        grdHojasView.Columns("fecFechaPagoDietas").OptionsColumn.AllowEdit = True
        grdHojasView.Columns("bolPagadoDietas").OptionsColumn.AllowEdit = True
        grdHojasView.Columns("strNotas").OptionsColumn.AllowEdit = True

        ' The 31 state columns hold only the "sinpa"/"parcial"/"pagado" text that
        ' grdNominaView_RowCellStyle reads to colour the matching day column, so they stay hidden.
        For i As Integer = 1 To 31
            grdNominaView.Columns("bolPagadoDietas" & i).Visible = False
        Next
        grdNominaView.OptionsView.ShowFooter = True
        grdNominaView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Runs lSql and appends each returned line with a non-zero numDietas to dtDetalles in the
    ''' column order CrearColumnas gave the detail table; it returns Nothing, and callers rely only
    ''' on the appended rows.
    ''' </summary>
    Private Function LLenarDetalles(lSql As String) As DataTable
        Dim dtDetalle As DataTable = objFunciones.LlenarDataTable(lSql)
        If dtDetalle.Rows.Count > 0 Then
            Dim drDetalle As DataRow = dtDetalle.Rows(0)
            For Each drDetalle In dtDetalle.Rows
                ' Lines with numDietas of 0 are left out of the detail grid.
                If drDetalle.Item("numDietas") <> 0 Then
                    dtDetalles.Rows.Add(drDetalle.Item("numID"), drDetalle.Item("numIdEvento"), drDetalle.Item("strNombreCliente"),
                                    drDetalle.Item("fFechaEvento"), drDetalle.Item("fFechaEventoFin"), drDetalle.Item("sLugar"),
                                    drDetalle.Item("numDietas"), drDetalle.Item("strConcepto"), drDetalle.Item("numCdOperario"), drDetalle.Item("bolPagadoDietas"),
                                    drDetalle.Item("fecFechaPagoDietas"), drDetalle.Item("fDiaEvento"), drDetalle.Item("strNotas"), drDetalle.Item("strNumHojaRuta"))
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps a day state to cell colours: "sinpa" white on red, "parcial" black on yellow, "pagado"
    ''' white on green; any other value, including an empty cell, keeps the default appearance.
    ''' </summary>
    Private Sub colorearCelda(e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs, sEstado As String)
        Select Case sEstado
            Case "sinpa"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red
            Case "parcial"
                e.Appearance.ForeColor = Color.Black
                e.Appearance.BackColor = Color.Yellow
            Case "pagado"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
        End Select
    End Sub


    ''' <summary>
    ''' Defines both table layouts through objDesignerGridBand and links them; each entry is
    ''' caption, field name, width and type name. It runs once before CargarRejilla, since it adds
    ''' the tables and the relation to ds.
    ''' </summary>
    Public Sub CrearColumnas()

        Dim sDatos As New Funciones.DiseñoGrid
        ' Six leading columns, then 31 numDiaN/bolPagadoDietasN pairs, then numTotal: 69 columns
        ' whose order must match the positional Rows.Add in LLenarRejilla.
        sDatos.sDatosGridView = {{" ", "imgEmail", "25", "Object"},
            {"mes", "numMes", "80", "Entero"}, {"Código", "numCdOperario", "75", "Entero"}, {"Operario", "strNomOperario", "150", "Texto"}, {"Año", "numAño", "80", "Entero"}, {"Mes", "strNombreMes", "100", "Texto"},
            {"1", "numDia1", "46", "Entero"}, {"P", "bolPagadoDietas1", "80", "Texto"},
            {"2", "numDia2", "46", "Entero"}, {"P", "bolPagadoDietas2", "80", "Texto"},
            {"3", "numDia3", "46", "Entero"}, {"P", "bolPagadoDietas3", "80", "Texto"},
            {"4", "numDia4", "46", "Entero"}, {"P", "bolPagadoDietas4", "80", "Texto"},
            {"5", "numDia5", "46", "Entero"}, {"P", "bolPagadoDietas5", "80", "Texto"},
            {"6", "numDia6", "46", "Entero"}, {"P", "bolPagadoDietas6", "80", "Texto"},
            {"7", "numDia7", "46", "Entero"}, {"P", "bolPagadoDietas7", "80", "Texto"},
            {"8", "numDia8", "46", "Entero"}, {"P", "bolPagadoDietas8", "80", "Texto"},
            {"9", "numDia9", "46", "Entero"}, {"P", "bolPagadoDietas9", "80", "Texto"},
            {"10", "numDia10", "52", "Entero"}, {"P", "bolPagadoDietas10", "80", "Texto"},
            {"11", "numDia11", "52", "Entero"}, {"P", "bolPagadoDietas11", "80", "Texto"},
            {"12", "numDia12", "52", "Entero"}, {"P", "bolPagadoDietas12", "80", "Texto"},
            {"13", "numDia13", "52", "Entero"}, {"P", "bolPagadoDietas13", "80", "Texto"},
            {"14", "numDia14", "52", "Entero"}, {"P", "bolPagadoDietas14", "80", "Texto"},
            {"15", "numDia15", "52", "Entero"}, {"P", "bolPagadoDietas15", "80", "Texto"},
            {"16", "numDia16", "52", "Entero"}, {"P", "bolPagadoDietas16", "80", "Texto"},
            {"17", "numDia17", "52", "Entero"}, {"P", "bolPagadoDietas17", "80", "Texto"},
            {"18", "numDia18", "52", "Entero"}, {"P", "bolPagadoDietas18", "80", "Texto"},
            {"19", "numDia19", "52", "Entero"}, {"P", "bolPagadoDietas19", "80", "Texto"},
            {"20", "numDia20", "52", "Entero"}, {"P", "bolPagadoDietas20", "80", "Texto"},
            {"21", "numDia21", "52", "Entero"}, {"P", "bolPagadoDietas21", "80", "Texto"},
            {"22", "numDia22", "52", "Entero"}, {"P", "bolPagadoDietas22", "80", "Texto"},
            {"23", "numDia23", "52", "Entero"}, {"P", "bolPagadoDietas23", "80", "Texto"},
            {"24", "numDia24", "52", "Entero"}, {"P", "bolPagadoDietas24", "80", "Texto"},
            {"25", "numDia25", "52", "Entero"}, {"P", "bolPagadoDietas25", "80", "Texto"},
            {"26", "numDia26", "52", "Entero"}, {"P", "bolPagadoDietas26", "80", "Texto"},
            {"27", "numDia27", "52", "Entero"}, {"P", "bolPagadoDietas27", "80", "Texto"},
            {"28", "numDia28", "52", "Entero"}, {"P", "bolPagadoDietas28", "80", "Texto"},
            {"29", "numDia29", "52", "Entero"}, {"P", "bolPagadoDietas29", "80", "Texto"},
            {"30", "numDia30", "52", "Entero"}, {"P", "bolPagadoDietas30", "80", "Texto"},
            {"31", "numDia31", "52", "Entero"}, {"P", "bolPagadoDietas31", "80", "Texto"},
            {"Total", "numTotal", "65", "Entero"}}
        ' The DataTable built from the layout becomes dtNomina, the table LLenarRejilla later
        ' fills.
        dtNomina = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdNominaView, sDatos.sDatosGridView, "Nómina", "CRM_HojasRuta_Operarios", False, False, False)


        ' The order of these 14 entries must match the positional Rows.Add in LLenarDetalles.
        sDatos.sDatosGridView = {{"id", "numID", "55", "Entero"},
                                 {"id Evento", "numIdEvento", "50", "Entero"},
                                 {"Evento", "strNombreCliente", "200", "Memo"},
                                 {"F. Inicio", "fFechaEvento", "90", "Fecha"},
                                 {"F. Fin", "fFechaEventoFin", "90", "Fecha"},
                                 {"Lugar", "sLugar", "300", "Memo"},
                                 {"Importe", "numDietas", "80", "Importe"},
                                 {"En Calidad de...", "strConcepto", "150", "Memo"},
                                 {"Operario", "numCdOperario", "100", "Entero"},
                                 {"Pago Realizado", "bolPagadoDietas", "120", "CheckBox"},
                                 {"F. Pago", "fecFechaPagoDietas", "90", "Fecha"},
                                 {"Día Evento", "fDiaEvento", "90", "Fecha"},
                                 {"Notas", "strNotas", "485", "Memo"},
                                 {"Hoja Ruta", "strNumHojaRuta", "90", "Texto"}}
        dtDetalles = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdHojasView, sDatos.sDatosGridView, "Gastos", "CRM_GastosEvento", False, False, False)
        ds.Tables.Add(dtNomina)
        ds.Tables.Add(dtDetalles)
        ' Links each operator's master row to its expense lines by numCdOperario; the final False
        ' creates the relation without constraints.
        ds.Relations.Add("Hojas", ds.Tables(dtNomina.TableName).Columns("numCdOperario"), ds.Tables(dtDetalles.TableName).Columns("numCdOperario"), False)

        grdNominaView.OptionsBehavior.Editable = True
    End Sub

    ''' <summary>
    ''' For each operator with route-sheet rows in seAño, sums numDietas per day of nMes and appends
    ''' one master row plus that operator's expense lines; operators with nothing in the month get
    ''' no row.
    ''' </summary>
    Private Function LLenarRejilla() As DataTable
        ' Operators are taken from the whole year, and code 0 is excluded; the month filter is
        ' applied per operator below.
        Dim sSQL As String = "SELECT DISTINCT numCdOperario FROM CRM_HojasRuta_Operarios WHERE DATEPART(yyyy, fecFechaDia) = '" & seAño & "' AND numCdOperario<>0 ORDER BY numCdOperario"
        Dim dtOperarios As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtOperarios.Rows.Count > 0 Then
            Dim drOperarios As DataRow = dtOperarios.Rows(0)
            For Each drOperarios In dtOperarios.Rows
                ' These 31 per-day sums and nTotal are declared without initializers inside the
                ' loop, so VB keeps their values from one operator to the next; the reset after
                ' Rows.Add is what clears them.
                Dim nLunes1 As Single
                Dim nMartes1 As Single
                Dim nMiercoles1 As Single
                Dim nJueves1 As Single
                Dim nViernes1 As Single
                Dim nSabado1 As Single
                Dim nDomingo1 As Single
                Dim nLunes2 As Single
                Dim nMartes2 As Single
                Dim nMiercoles2 As Single
                Dim nJueves2 As Single
                Dim nViernes2 As Single
                Dim nSabado2 As Single
                Dim nDomingo2 As Single
                Dim nLunes3 As Single
                Dim nMartes3 As Single
                Dim nMiercoles3 As Single
                Dim nJueves3 As Single
                Dim nViernes3 As Single
                Dim nSabado3 As Single
                Dim nDomingo3 As Single
                Dim nLunes4 As Single
                Dim nMartes4 As Single
                Dim nMiercoles4 As Single
                Dim nJueves4 As Single
                Dim nViernes4 As Single
                Dim nSabado4 As Single
                Dim nDomingo4 As Single
                Dim nLunes5 As Single
                Dim nMartes5 As Single
                Dim nMiercoles5 As Single
                Dim nTotal As Single


                ' Runs exactly once, with i equal to nMes.
                For i As Integer = nMes To nMes
                    ' Dia is the day of the month (1–31) and NombreMes the month name as DATENAME
                    ' returns it.
                    sSQL = "SELECT " & _
                        "DATEPART(dd, fecFechaDia) AS Dia, numCdOperario, strNomOperario, numDietas, fecFechaDia, DATENAME(month, fecFechaDia) AS NombreMes FROM  CRM_HojasRuta_Operarios " & _
                            "WHERE DATEPART(yyyy, fecFechaDia) = '" & seAño & "' AND DATEPART(mm, fecFechaDia) = " & i & " AND numCdOperario = " & drOperarios.Item("numCdOperario") & " ORDER BY numCdOperario"
                    Dim dtHojas As DataTable = objFunciones.LlenarDataTable(sSQL)
                    If dtHojas.Rows.Count > 0 Then
                        Dim drHojas As DataRow = dtHojas.Rows(0)
                        For Each drHojas In dtHojas.Rows
                            ' Days map to the accumulators in declaration order: Dia 1 goes into
                            ' nLunes1, Dia 9 into nMartes2, Dia 31 into nMiercoles5; several rows
                            ' on the same day add up in one accumulator.
                            Select Case drHojas.Item("Dia")
                                Case 1
                                    nLunes1 = nLunes1 + drHojas.Item("numDietas")
                                Case 2
                                    nMartes1 = nMartes1 + drHojas.Item("numDietas")
                                Case 3
                                    nMiercoles1 = nMiercoles1 + drHojas.Item("numDietas")
                                Case 4
                                    nJueves1 = nJueves1 + drHojas.Item("numDietas")
                                Case 5
                                    nViernes1 = nViernes1 + drHojas.Item("numDietas")
                                Case 6
                                    nSabado1 = nSabado1 + drHojas.Item("numDietas")
                                Case 7
                                    nDomingo1 = nDomingo1 + drHojas.Item("numDietas")
                                Case 8
                                    nLunes2 = nLunes2 + drHojas.Item("numDietas")
                                Case 9
                                    nMartes2 = nMartes2 + drHojas.Item("numDietas")
                                Case 10
                                    nMiercoles2 = nMiercoles2 + drHojas.Item("numDietas")
                                Case 11
                                    nJueves2 = nJueves2 + drHojas.Item("numDietas")
                                Case 12
                                    nViernes2 = nViernes2 + drHojas.Item("numDietas")
                                Case 13
                                    nSabado2 = nSabado2 + drHojas.Item("numDietas")
                                Case 14
                                    nDomingo2 = nDomingo2 + drHojas.Item("numDietas")
                                Case 15
                                    nLunes3 = nLunes3 + drHojas.Item("numDietas")
                                Case 16
                                    nMartes3 = nMartes3 + drHojas.Item("numDietas")
                                Case 17
                                    nMiercoles3 = nMiercoles3 + drHojas.Item("numDietas")
                                Case 18
                                    nJueves3 = nJueves3 + drHojas.Item("numDietas")
                                Case 19
                                    nViernes3 = nViernes3 + drHojas.Item("numDietas")
                                Case 20
                                    nSabado3 = nSabado3 + drHojas.Item("numDietas")
                                Case 21
                                    nDomingo3 = nDomingo3 + drHojas.Item("numDietas")
                                Case 22
                                    nLunes4 = nLunes4 + drHojas.Item("numDietas")
                                Case 23
                                    nMartes4 = nMartes4 + drHojas.Item("numDietas")
                                Case 24
                                    nMiercoles4 = nMiercoles4 + drHojas.Item("numDietas")
                                Case 25
                                    nJueves4 = nJueves4 + drHojas.Item("numDietas")
                                Case 26
                                    nViernes4 = nViernes4 + drHojas.Item("numDietas")
                                Case 27
                                    nSabado4 = nSabado4 + drHojas.Item("numDietas")
                                Case 28
                                    nDomingo4 = nDomingo4 + drHojas.Item("numDietas")
                                Case 29
                                    nLunes5 = nLunes5 + drHojas.Item("numDietas")
                                Case 30
                                    nMartes5 = nMartes5 + drHojas.Item("numDietas")
                                Case 31
                                    nMiercoles5 = nMiercoles5 + drHojas.Item("numDietas")
                            End Select
                        Next
                        ' E.g. rows of 20 and 15 on day 3 and 40 on day 17 give nMiercoles1 = 35,
                        ' nMiercoles3 = 40 and nTotal = 75.
                        nTotal = nLunes1 + nMartes1 + nMiercoles1 + nJueves1 + nViernes1 + nSabado1 + nDomingo1 + nLunes2 + nMartes2 + nMiercoles2 + nJueves2 + nViernes2 + nSabado2 + nDomingo2 + nLunes3 + nMartes3 + nMiercoles3 + nJueves3 + nViernes3 + nSabado3 + nDomingo3 + nLunes4 + nMartes4 + nMiercoles4 + nJueves4 + nViernes4 + nSabado4 + nDomingo4 + nLunes5 + nMartes5 + nMiercoles5

                        ' An operator whose month sums to zero or less gets neither a master row
                        ' nor detail lines.
                        If nTotal > 0 Then
                            ' Values go in the 69-column order from CrearColumnas: envelope icon,
                            ' month, code, name, year, month name, then each day's amount followed
                            ' by its initial state "sinpa", then the total.
                            dtNomina.Rows.Add(My.Resources.Mail_16x16, i, drHojas.Item("numCdOperario"), drHojas.Item("strNomOperario"), seAño, drHojas.Item("NombreMes"), nLunes1, "sinpa", nMartes1, "sinpa", nMiercoles1, "sinpa", nJueves1, "sinpa", nViernes1, "sinpa",
                                              nSabado1, "sinpa", nDomingo1, "sinpa", nLunes2, "sinpa", nMartes2, "sinpa", nMiercoles2, "sinpa", nJueves2, "sinpa", nViernes2, "sinpa", nSabado2, "sinpa",
                                              nDomingo2, "sinpa", nLunes3, "sinpa", nMartes3, "sinpa", nMiercoles3, "sinpa", nJueves3, "sinpa", nViernes3, "sinpa", nSabado3, "sinpa", nDomingo3, "sinpa",
                                              nLunes4, "sinpa", nMartes4, "sinpa", nMiercoles4, "sinpa", nJueves4, "sinpa", nViernes4, "sinpa", nSabado4, "sinpa", nDomingo4, "sinpa", nLunes5, "sinpa",
                                              nMartes5, "sinpa", nMiercoles5, "sinpa", nTotal)
                            ' Clears the per-day sums and the total so the next operator starts
                            ' from zero.
                            nLunes1 = 0 : nMartes1 = 0 : nMiercoles1 = 0 : nJueves1 = 0 : nViernes1 = 0 : nSabado1 = 0 : nDomingo1 = 0
                            nLunes2 = 0 : nMartes2 = 0 : nMiercoles2 = 0 : nJueves2 = 0 : nViernes2 = 0 : nSabado2 = 0 : nDomingo2 = 0
                            nLunes3 = 0 : nMartes3 = 0 : nMiercoles3 = 0 : nJueves3 = 0 : nViernes3 = 0 : nSabado3 = 0 : nDomingo3 = 0
                            nLunes4 = 0 : nMartes4 = 0 : nMiercoles4 = 0 : nJueves4 = 0 : nViernes4 = 0 : nSabado4 = 0 : nDomingo4 = 0
                            nLunes5 = 0 : nMartes5 = 0 : nMiercoles5 = 0
                            nTotal = 0

                            grdNomina.DataSource = dtNomina

                            ' Detail lines for this operator and month that carry a route-sheet
                            ' number, ordered by day.
                            sSQL = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numDietas, " &
                                "CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, " &
                                "CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, " &
                                "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
                                                "WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño & "' AND DATEPART(mm, fDiaEvento) = " & i & " AND numCdOperario = " & drOperarios.Item("numCdOperario") & " AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.fDiaEvento"
                            ' The return value is not used; the lines are appended to dtDetalles
                            ' by the call itself.
                            LLenarDetalles(sSQL)

                        End If
                    End If
                Next
            Next
        End If
        Return dtNomina
    End Function

    ''' <summary>
    ''' Orders the month grouping by numMes taken from the underlying list rows, returning -1, 0 or
    ''' 1; e.g. numMes 3 against 10 gives -1, whatever the month names are.
    ''' </summary>
    Private Sub grdNominaView_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles grdNominaView.CustomColumnSort
        Dim i1 As Integer = Convert.ToInt32(grdNominaView.GetListSourceRowCellValue(e.ListSourceRowIndex1, grdNominaView.Columns("numMes")))
        Dim i2 As Integer = Convert.ToInt32(grdNominaView.GetListSourceRowCellValue(e.ListSourceRowIndex2, grdNominaView.Columns("numMes")))
        If i1 < i2 Then
            e.Result = -1
        Else
            If i1 > i2 Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If
        ' Handled tells the grid to use e.Result instead of its own comparison.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Writes an edited detail cell straight to CRM_GastosEvento by numID, then re-reads that line
    ''' and updates its day state in the master grid and the totals.
    ''' </summary>
    Private Sub grdHojasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHojasView.CellValueChanged
        Dim view As GridView = TryCast(sender, GridView)
        Dim sSql As String = ""
        Dim numVa As Object
        ' Consumes the flag set in the Boolean branch below, so the pay-date write that branch
        ' makes to the grid is not sent to the database a second time.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If
        Dim sCampo As String = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
        Dim dtLineas As DataTable = objFunciones.LlenarDataTable(sCampo)
        If dtLineas.Rows.Count = 1 Then
            Dim drLineas As DataRow = dtLineas.Rows(0)
            numVa = drLineas(e.Column.FieldName)
        End If

        ' Chooses the UPDATE by the column's data type; the field name goes into the SQL as it is,
        ' and a column of any other type writes nothing.
        Select Case e.Column.ColumnType

            Case Type.GetType("System.String")
                sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
            Case Type.GetType("System.DateTime")
                ' An empty date clears the stored value to NULL instead of writing an empty
                ' string.
                If objFunciones.QuitarNulo(e.Value) = "" Then
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=NULL WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                Else
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                End If
                objFunciones.ExecuteSql(sSql)
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
            ' The checkbox is stored as 0 or 1.
            Case Type.GetType("System.Boolean")
                Dim nValor As String = "0"
                If e.Value = True Then
                    nValor = "1"
                End If
                sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & nValor & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
                ' Checking the box also stamps today's date, as dd/MM/yyyy text, as the payment
                ' date in the database.
                If nValor = 1 Then
                    sSql = "UPDATE CRM_GastosEvento SET fecFechaPagoDietas='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(sSql)
                End If
                ' The flag is set first because SetFocusedRowCellValue raises CellValueChanged
                ' again for fecFechaPagoDietas; that nested call then exits at the top.
                bCanceloCambio = True
                view.SetFocusedRowCellValue("fecFechaPagoDietas", Format(Now, "dd/MM/yyyy"))
        End Select


        ' Re-reads only the edited line, limited to seAño/nMes; a line outside that month updates
        ' no day cell.
        sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numDietas, " &
            "CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, " &
            "CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, " &
            "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño & "' AND DATEPART(mm, fDiaEvento) = " &
            nMes & "  AND CRM_GastosEvento.strNumHojaRuta<>'' AND CRM_GastosEvento.numID=" & view.GetRowCellValue(e.RowHandle, "numID")
        Dim dtHojas1 As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtHojas1.Rows.Count > 0 Then
            Dim drHojas1 As DataRow = dtHojas1.Rows(0)
            For Each drHojas1 In dtHojas1.Rows
                ' Only a newly paid line changes the day state here; grdHojasView_ShowingEditor
                ' stops a paid checkbox from being edited, so unpaying goes through the Delete key
                ' in grdHojasView_KeyDown.
                If drHojas1.Item("bolPagadoDietas") = True Then
                    Dim fechaReset As DateTime = CDate(drHojas1.Item("fDiaEvento"))
                    Dim iMes As Integer = fechaReset.Day
                    Dim fieldNamePagado As String = "bolPagadoDietas" & iMes
                    ' Moving the master focus raises grdNominaView_FocusedRowObjectChanged, which
                    ' collapses the expanded detail rows.
                    grdNominaView.FocusedRowHandle = grdNominaView.LocateByValue("numCdOperario", CInt(drHojas1.Item("numCdOperario")))
                    sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagadoDietas=0 AND fDiaEvento = '" & drHojas1.Item("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & drHojas1.Item("numCdOperario")
                    Dim dtHojas2 As DataTable = objFunciones.LlenarDataTable(sSql)
                    ' Same rule as MarcarCeldasPagadas: any unpaid line left that day gives
                    ' "parcial", none gives "pagado".
                    If dtHojas2.Rows.Count > 0 Then
                        Dim drHojas2 As DataRow = dtHojas2.Rows(0)
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, fieldNamePagado, "parcial")
                    Else
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, fieldNamePagado, "pagado")
                    End If
                End If
            Next
        End If

        InfoImportes()

    End Sub


    ''' <summary>
    ''' For date and checkbox cells a Tab is sent so the edit is committed at once and
    ''' CellValueChanged saves it without the user leaving the cell; while the auto-filter row is
    ''' shown nothing is sent, so filter input is not interrupted.
    ''' </summary>
    Private Sub grdHojasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHojasView.CellValueChanging
        If grdHojasView.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the route-sheet number opens the line's event through AbrirCRM with its
    ''' numIdEvento.
    ''' </summary>
    Private Sub grdHojasView_DoubleClick(sender As Object, e As EventArgs) Handles grdHojasView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "strNumHojaRuta" Then
            AbrirCRM(view.GetFocusedRowCellValue("numIdEvento"))
        End If
    End Sub

    ''' <summary>
    ''' The two payment cells turn gold once the event's start date has passed; the green for paid
    ''' lines is applied afterwards, so a paid line shows green.
    ''' </summary>
    Private Sub grdHojasView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdHojasView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)
        If view.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagadoDietas" Or e.Column.Name = "colfecFechaPagoDietas" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If
        If view.GetRowCellValue(e.RowHandle, "bolPagadoDietas") = True Then
            If e.Column.Name = "colbolPagadoDietas" Or e.Column.Name = "colfecFechaPagoDietas" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the cell converts to True; a DBNull cell makes Convert.ToBoolean
    ''' throw, which is caught and gives False, so such a line stays editable.
    ''' </summary>
    Private Function BloquearCeldaKit(view As GridView, row As Integer) As Boolean
        Try
            Dim BoolValor As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagadoDietas"))
            Return BoolValor
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Keeps a paid checkbox from being unticked in the grid; clearing a payment is done with the
    ''' Delete key.
    ''' </summary>
    Private Sub grdHojasView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles grdHojasView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "bolPagadoDietas" Then
            If BloquearCeldaKit(view, view.FocusedRowHandle) Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Delete, after confirmation, clears the focused line's payment, then works out whether its
    ''' day is now "parcial" or "sinpa" and refreshes the totals.
    ''' </summary>
    Private Sub grdHojasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdHojasView.KeyDown
        Dim view As GridView = TryCast(sender, GridView)
        Dim sSQL As String
        If e.KeyCode = Keys.Delete Then
            ' Only a No answer stops the cancellation.
            Dim ResVoz As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular el Pago de Dietas?", False, True, False, "", "")
            If ResVoz = MsgBoxResult.No Then
                Exit Sub
            End If
            ' This statement clears only the paid flag; the stored payment date is not touched
            ' here.
            objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagadoDietas=0 WHERE numID =" & view.GetFocusedRowCellValue("numID"))

            sSQL = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numDietas, " &
                "CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, " &
                "CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, " &
                "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
                                "WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño & "' AND DATEPART(mm, fDiaEvento) = " & nMes & "  AND CRM_GastosEvento.strNumHojaRuta<>'' AND CRM_GastosEvento.numID=" & view.GetFocusedRowCellValue("numID")
            Dim dtHojas As DataTable = objFunciones.LlenarDataTable(sSQL)
            If dtHojas.Rows.Count > 0 Then
                Dim drHojas As DataRow = dtHojas.Rows(0)
                For Each drHojas In dtHojas.Rows
                    ' Continues only when the re-read line really is unpaid now, so a line outside
                    ' seAño/nMes changes nothing in the master grid.
                    If drHojas.Item("bolPagadoDietas") = False Then
                        Dim fechaReset As DateTime = CDate(drHojas.Item("fDiaEvento"))
                        Dim iMes As Integer = fechaReset.Day
                        Dim fieldNamePagado As String = "bolPagadoDietas" & iMes
                        grdNominaView.FocusedRowHandle = grdNominaView.LocateByValue("numCdOperario", CInt(drHojas.Item("numCdOperario")))
                        ' The reverse of the paying check: another paid line still on that day
                        ' gives "parcial", none gives "sinpa".
                        sSQL = "SELECT * FROM  CRM_GastosEvento WHERE bolPagadoDietas=1 AND fDiaEvento = '" & drHojas.Item("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & drHojas.Item("numCdOperario")
                        Dim dtHojas2 As DataTable = objFunciones.LlenarDataTable(sSQL)
                        If dtHojas2.Rows.Count > 0 Then
                            Dim drHojas2 As DataRow = dtHojas2.Rows(0)
                            grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, fieldNamePagado, "parcial")
                        Else
                            grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, fieldNamePagado, "sinpa")
                        End If
                        ' Each of these writes raises grdHojasView_CellValueChanged, which stores
                        ' the value through its type branch; the empty date comes second so the
                        ' cell ends up blank rather than holding the date the Boolean branch puts
                        ' there.
                        view.SetFocusedRowCellValue("bolPagadoDietas", False)
                        view.SetFocusedRowCellValue("fecFechaPagoDietas", Nothing)
                    End If
                Next
            End If
            InfoImportes()
        End If
    End Sub

    ''' <summary>
    ''' Only the envelope column acts; the listed columns exit early, and the day and total columns
    ''' fall through doing nothing.
    ''' </summary>
    Private Sub grdNominaView_DoubleClick(sender As Object, e As EventArgs) Handles grdNominaView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.Name = "colnumCdOperario" Then Exit Sub
        If view.FocusedColumn.Name = "colstrNomOperario" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpNomina" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImporteMes" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpPendiente" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpPagado" Then Exit Sub
        If view.FocusedColumn.Name = "colnumMes" Then Exit Sub
        If view.FocusedColumn.Name = "colnumAño" Then Exit Sub
        If view.FocusedColumn.Name = "colstrNombreMes" Then Exit Sub

        If view.FocusedColumn.Name = "colimgEmail" Then
            Dim sSQL As String
            Dim dtClientes As DataTable
            Dim drClientes As DataRow
            Dim sEmail As String = ""
            Dim sMsgMonto As String = ""
            Dim sTitulo As String
            ' This local nMes hides the field and is read from the clicked row, so the e-mail
            ' covers that row's month.
            Dim nMes As Integer
            Dim nCdOperario As Integer

            ' Show's answer is compared with vbYes; any other answer leaves without sending.
            Dim ResVoz As Byte = objMsgBoxVoz.Show("¿Desea Enviar el Resumen de Eventos?", False, True, False, "", "")
            If ResVoz = vbYes Then
                ' The address is looked up in Operarios by the row's operator code; an empty
                ' result leads to the alert below instead of a send.
                sEmail = objFunciones.Vinculo("Operarios", "strEmail", "numCodigo", view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                If sEmail <> "" Then
                    sTitulo = "Resumen de Dietas"
                    nMes = view.GetRowCellValue(view.FocusedRowHandle, "numMes")
                    nCdOperario = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")
                    sSQL = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numDietas, " &
                        "CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, " &
                        "CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, " &
                        "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
                                    "WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño & "' AND DATEPART(mm, fDiaEvento) = " & nMes & " AND numCdOperario = " & nCdOperario & " AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.fDiaEvento"
                    dtClientes = objFunciones.LlenarDataTable(sSQL)
                    Dim sNombre As String
                    Dim sNombreCliente As String
                    Dim fFechaEvento As String
                    Dim nImporte As Single
                    Dim sTotal As Single
                    Dim sConcepto As String
                    If dtClientes.Rows.Count > 0 Then
                        drClientes = dtClientes.Rows(0)
                        sNombre = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                        sMsgMonto = sNombre & vbCrLf
                        ' Header: operator name, then the title with the year and the month name.
                        sMsgMonto = sMsgMonto & sTitulo & ": " & seAño & "/" & MonthName(nMes) & vbCrLf & vbCrLf
                        For Each drClientes In dtClientes.Rows
                            sNombreCliente = drClientes.Item("strNombreCliente")
                            fFechaEvento = drClientes.Item("fDiaEvento")
                            nImporte = drClientes.Item("numDietas")
                            sConcepto = drClientes.Item("strConcepto")
                            sTotal = sTotal + drClientes.Item("numDietas")
                            ' One line per expense, keeping the first 10 characters of the day's
                            ' text, e.g. "Día … · client · En calidad de concepto · Importe 45 €";
                            ' amounts of 45 and 30 make the total 75.
                            sMsgMonto = sMsgMonto & "     Día " & Strings.Left(fFechaEvento, 10) & " · " & sNombreCliente & " · En calidad de " & sConcepto & " · Importe " & nImporte & " €" & vbCrLf
                            sMsgMonto = sMsgMonto & vbCrLf
                        Next
                    End If
                    ' The total line is appended even when the query returned no lines, and then
                    ' shows 0.
                    sMsgMonto = sMsgMonto & "     TOTAL: " & sTotal & " €" & vbCrLf
                    ' The subject is the title, the year and the month name; the body is the text
                    ' built above.
                    Dim bEnvioCorrecto As Boolean = objEnviarEmails.EnvioEmails(sEmail, sTitulo & ":" & seAño & "/" & MonthName(nMes), sMsgMonto, Nothing, Nothing, False, False)
                    ' A failed send only raises an alert; nothing is retried.
                    If bEnvioCorrecto = False Then
                        objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail, Nothing)
                        Exit Sub
                    End If
                Else
                    objMsgBoxVoz.Alerta("El operario no tiene cuenta de e-mail" & vbCrLf & "Vaya a la ficha y asignele una", Nothing)
                End If
            Else
                Exit Sub
            End If


        End If

    End Sub


    ''' <summary>
    ''' Colours each numDiaN cell from the state text in its hidden bolPagadoDietasN partner; the
    ''' loop stops at the first matching column name.
    ''' </summary>
    Private Sub grdNominaView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdNominaView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)
        For i As Integer = 1 To 31
            If e.Column.Name = "colnumDia" & i Then
                colorearCelda(e, view.GetRowCellValue(e.RowHandle, "bolPagadoDietas" & i))
                Exit For
            End If
        Next
        ' Zero amounts are painted in the same fore and back colour under the "Calmness" and
        ' "Sharpness" palettes, which hides them; this runs after the state colouring, so under
        ' those palettes a zero day cell loses its state colour.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                If Not e.Column.ColumnType = Type.GetType("System.String") Then
                    If (Not IsDBNull(e.CellValue)) Then
                        If (e.CellValue = 0) Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                                e.Appearance.ForeColor = Color.White
                                e.Appearance.BackColor = Color.White
                            End If
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.ForeColor = Color.DimGray
                                e.Appearance.BackColor = Color.DimGray
                            End If

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same immediate-commit Tab as for the detail view, for date and checkbox cells of the master
    ''' view.
    ''' </summary>
    Private Sub grdNominaView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominaView.CellValueChanging
        Dim view As GridView = TryCast(sender, GridView)
        If view.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reads the named cell as a Boolean; a DBNull or non-convertible value is caught and gives
    ''' False.
    ''' </summary>
    Private Function BloquearCeldaPagado(view As GridView, row As Integer, sColName As String) As Boolean
        Try
            Dim BoolValor As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, sColName))
            Return BoolValor
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the month's paid and pending numDietas totals over route-sheet lines, hiding each
    ''' element whose sum is zero.
    ''' </summary>
    Private Sub InfoImportes()
        Dim sSQL As String

        ' SUM returns NULL when no line matches; that value goes through QuitarNuloN before the
        ' zero test.
        sSQL = "SELECT SUM(CRM_GastosEvento.numDietas) AS nPagado FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID
        WHERE (DATEPART(yyyy, CRM_GastosEvento.fDiaEvento) = '" & seAño & "') AND (DATEPART(mm, CRM_GastosEvento.fDiaEvento) = " & nMes & ") AND (CRM_GastosEvento.strNumHojaRuta <> '') AND (CRM_GastosEvento.bolPagadoDietas = 1)"
        Dim dtHojas2 As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtHojas2.Rows.Count > 0 Then
            Dim drHojas2 As DataRow = dtHojas2.Rows(0)
            Dim dPagado As Double = objFunciones.QuitarNuloN(drHojas2.Item("nPagado"))
            If dPagado <> 0 Then
                nbPagado.Visible = True
                nbPagado.Caption = "Importe Pagado : " & objFunciones.Redondear(dPagado, 2) & " €"
            Else
                nbPagado.Visible = False
            End If
        End If

        ' Same sum for lines still unpaid (bolPagadoDietas = 0).
        sSQL = "SELECT SUM(CRM_GastosEvento.numDietas) AS nPend FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID
        WHERE (DATEPART(yyyy, CRM_GastosEvento.fDiaEvento) = '" & seAño & "') AND (DATEPART(mm, CRM_GastosEvento.fDiaEvento) = " & nMes & ") AND (CRM_GastosEvento.strNumHojaRuta <> '') AND (CRM_GastosEvento.bolPagadoDietas = 0)"
        dtHojas2 = objFunciones.LlenarDataTable(sSQL)
        If dtHojas2.Rows.Count > 0 Then
            Dim drHojas2 As DataRow = dtHojas2.Rows(0)
            Dim dPendiente As Double = objFunciones.QuitarNuloN(drHojas2.Item("nPend"))
            If dPendiente <> 0 Then
                nbPendiente.Visible = True
                nbPendiente.Caption = "Importe Pendiente : " & objFunciones.Redondear(dPendiente, 2) & " €"
            Else
                nbPendiente.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collapses any expanded detail rows in grdHojasView whenever the focused master row changes,
    ''' including when the code itself moves the focus.
    ''' </summary>
    Private Sub grdNominaView_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles grdNominaView.FocusedRowObjectChanged
        grdHojasView.CollapseAllDetails()
    End Sub

    ''' <summary>
    ''' Hooks the search control ctlBuscar to the master grid when the control loads.
    ''' </summary>
    Private Sub ctlNominaServAlqCRM_Load(sender As Object, e As EventArgs) Handles Me.Load
        objBuscarGrid.InicializaControlBuscar(grdNomina, grdNominaView, Name, ctlBuscar, True)
    End Sub

    ''' <summary>
    ''' Makes the detail view editable and hides the button; nothing in this control sets either
    ''' back.
    ''' </summary>
    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        grdHojasView.OptionsBehavior.Editable = True
        nbEditarRejilla.Visible = False
    End Sub

End Class
