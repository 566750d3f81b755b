' When a cell in the representatives grid is clicked, this code lists that representative's quotes
' from PreClientes in the quotes grid. The list is limited to the selected year, and also to one
' month when a monthly column was clicked. The handler builds a column layout and a SQL string,
' and objDesignerGridBand.CrearColumnasGrid turns them into the grid's DataSource. It then adds a
' representative lookup editor, the cached status combo, footer sums and read-only mode. State
' kept between clicks is mEstadosRepo (built once), bPrima (False only until the first load ends)
' and sAñoElegido (the year every query filters on). The grid and scPresupuestos are hidden
' whenever the query returns no rows.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Cached status editor, Nothing until the first call to EstadosRepo. Keeping the instance
    ''' means the grid's RepositoryItems gets one entry, not one per click.
    ''' </summary>
    Private mEstadosRepo As RepositoryItemComboBox

    ' The status combo box of the quotes grid is built and added to RepositoryItems once, then
    ' reused on later loads.
    Private Function EstadosRepo() As RepositoryItemComboBox
        If mEstadosRepo Is Nothing Then
            mEstadosRepo = New RepositoryItemComboBox()
            ' These five strings are the choices offered in the dropdown of the strEstado cell.
            mEstadosRepo.Items.AddRange({"Confirmado", "Pendiente", "Rechazado", "Finalizado", "Proceso"})
            ' With the text editor disabled, a value can only be picked from the list, never
            ' typed. The view is also set read-only later in the handler, so in this screen the
            ' combo only displays the value.
            mEstadosRepo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Registration sits inside the Nothing check, so the item is added to grdPresupuestos
            ' exactly once, however many times the list is reloaded.
            Me.grdPresupuestos.RepositoryItems.Add(mEstadosRepo)
        End If
        Return mEstadosRepo
    End Function

    ''' <summary>
    ''' Runs on a click in any cell of the representatives view. The representative code is read
    ''' from the focused row through FocusedRowHandle, not from e.RowHandle. The clicked column's
    ''' FieldName decides whether one month or the whole year is listed.
    ''' </summary>
    Private Sub grdRepresView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdRepresView.RowCellClick
        Dim tsSQL As String
        Dim sRepre As String
        Dim objDisenoGrid As New Funciones.DiseñoGrid
        ' Looks up the representative's name in Representantes by matching numCdRepresentante to
        ' the row's numCdRepre. The name is used only in the grid captions below.
        sRepre = objFunciones.Vinculo("Representantes", "strNombre", "numCdRepresentante", grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre"))
        Dim ImagenMostrar As Boolean
        ' Sets ImagenMostrar to True when the clicked column is one of numFact1 to numFact12 or
        ' numMargen1 to numMargen12. For example, "numMargen7" matches at e1 = 7 and the loop
        ' stops there. The test is plain string equality, so "numFact1" does not match
        ' "numFact10". The flag is True exactly when the Select below takes a month branch rather
        ' than Case Else.
        For e1 As Integer = 1 To 12
            If e.Column.FieldName = "numFact" & e1 Or e.Column.FieldName = "numMargen" & e1 Then
                ImagenMostrar = True
                Exit For
            End If
        Next
        ' Each inner array holds four strings in the order header text, field name, width as text,
        ' and a kind ("Texto", "Fecha" or "Importe"). The same ten-column layout is passed to the
        ' builder in every branch below.
        objDisenoGrid.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "125", "Texto"}, {"F. Confirmado", "fecFechaConfirmado", "120", "Fecha"}, {"Beneficio", "numBenefMB", "90", "Importe"}, {"Estado", "strEstado", "125", "Texto"}, {"Base Imponible", "numTotalImporte", "120", "Importe"}, {"Fecha", "fecFecha", "100", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "100", "Fecha"}, {"Fecha Fin", "fecFechaEntrega", "100", "Fecha"}, {"Cliente", "strNomCliente", "300", "Texto"}, {"Comercial", "numCdRepresentante", "300", "Texto"}}
        ' Each month N has two columns, numFactN and numMargenN, and both lead to the same month-N
        ' list. Any other column, including the representative code column, falls to Case Else and
        ' lists the whole year.
        Select Case e.Column.FieldName
            Case "numFact1", "numMargen1"
                ' GROUP BY lists every selected column except the computed Mes, so exact duplicate
                ' rows collapse into one. HAVING keeps rows whose fecFechaConfirmado falls in
                ' month 1 of year sAñoElegido and whose representative matches. A NULL
                ' fecFechaConfirmado makes DATEPART return NULL, so unconfirmed quotes never
                ' appear. The year and the representative code are pasted straight into the SQL
                ' text, so they must read as numbers for the statement to parse.
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 1) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                ' The builder receives the grid, its view, the layout, a caption, the table name,
                ' the SQL and the current bPrima, and its return value becomes the DataSource.
                ' MonthName(1, False) gives the full month name in the current culture, and UCase
                ' capitalises it for the caption.
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(1, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            ' Cases 2 to 12 repeat case 1 and change only the month number in HAVING and in
            ' MonthName. Any change to the query, the caption or the builder call has to be
            ' repeated in all twelve month branches and in Case Else.
            Case "numFact2", "numMargen2"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 2) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(2, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact3", "numMargen3"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 3) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(3, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact4", "numMargen4"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 4) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(4, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact5", "numMargen5"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 5) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(5, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact6", "numMargen6"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 6) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(6, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact7", "numMargen7"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 7) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(7, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact8", "numMargen8"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 8) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(8, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact9", "numMargen9"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 9) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(9, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact10", "numMargen10"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 10) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(10, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact11", "numMargen11"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 11) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(11, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case "numFact12", "numMargen12"
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                        " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 12) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(12, False)) & " del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
            Case Else
                ' Same query without the month condition, so every quote confirmed in sAñoElegido
                ' for this representative is listed.
                tsSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
                       " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante 
                  HAVING (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                ' The caption leaves out the month name because the list covers the whole year.
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDisenoGrid.sDatosGridView, "Listado de Presupuestos del Comercial " & sRepre & " Año " & sAñoElegido, "PreClientes", tsSQL, False, bPrima, False, False, False, Nothing)
                ' The whole-year list then gets the same rep lookup, status editor, read-only flag,
                ' totals and visibility check as a month list.
        End Select

        ' Reads every representative, ordered by code, to feed the lookup editor of the quotes
        ' view.
        tsSQL = "SELECT numCdRepresentante, strNombre FROM Representantes " & " ORDER BY numCdRepresentante "
        ' Binds a lookup to the numCdRepresentante column of the quotes view. The arguments pair
        ' the code field (header "Código", width 80) with strNombre (header "Representantes",
        ' width 150).
        objDesignerGridBand.LlenarSlueEnGrid(tsSQL, grdPresupuestosView, "numCdRepresentante", "Código", 80, "strNombre", "Representantes", 150, "numCdRepresentante")

        ' This step must come after CrearColumnasGrid, because it looks up the strEstado column by
        ' name. The shared editor from EstadosRepo is attached to that column again after each
        ' reload.
        CType(Me.grdPresupuestosView.Columns.Item("strEstado"), GridColumn).ColumnEdit = EstadosRepo()

        ' The builder gets bPrima = False only on the first load of this control. It is True for
        ' every click after that.
        bPrima = True
        ' Read-only view: cells, including the status combo, can be seen but not changed.
        grdPresupuestosView.OptionsBehavior.Editable = False
        ' Shows the caption built in the branch above, naming the month if there is one, the
        ' representative and the year.
        grdPresupuestosView.OptionsView.ShowViewCaption = True

        ' Clearing first makes sure repeated clicks leave exactly one sum item on each of these
        ' columns, whether the builder reused the column objects or made new ones.
        CType(grdPresupuestosView.Columns.Item("numBenefMB"), GridColumn).Summary.Clear()
        CType(grdPresupuestosView.Columns.Item("numTotalImporte"), GridColumn).Summary.Clear()

        ' Footer totals of benefit and taxable base, formatted with "{0:c2}". This means the
        ' current culture's currency format with two decimals, so 1234.5 shows as 1,234.50 plus
        ' the culture's currency symbol under an English culture.
        CType(grdPresupuestosView.Columns.Item("numBenefMB"), GridColumn).Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBenefMB", "{0:c2}")})
        CType(grdPresupuestosView.Columns.Item("numTotalImporte"), GridColumn).Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})

        ' Column summary items only show once the footer is visible.
        grdPresupuestosView.OptionsView.ShowFooter = True

        ' RowCount is zero when the representative has no confirmed quotes in the chosen month or
        ' year. The grid and scPresupuestos are then hidden, and they are shown again on the next
        ' click that returns rows.
        If grdPresupuestosView.RowCount = 0 Then
            grdPresupuestos.Visible = False
            scPresupuestos.Visible = False
        Else
            grdPresupuestos.Visible = True
            scPresupuestos.Visible = True
        End If
    End Sub
End Class
