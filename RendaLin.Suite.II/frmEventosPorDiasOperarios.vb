''' <summary>
''' Lists per-day event expense rows for operators in a grid, grouped by operator, with totals for
''' the day amounts and allowances. The form's load handler prepares the grid and its search
''' control. Pressing the filter button calls EventosCRM, which builds the SQL, lays out the
''' columns, and adds the user lookup, the sums and the grouping. bPrimeraVezEvento is false on the
''' first load and true on every load after that. The date range is applied only when both date
''' editors hold valid dates.
''' </summary>
Public Class frmEventosPorDiasOperarios
    ''' <summary>
    ''' Starts as False and is set to True at the end of the first EventosCRM run, so later reloads
    ''' pass True to CrearColumnasGrid.
    ''' </summary>
    Private bPrimeraVezEvento As Boolean
    Private Sub frmEventosPorDiasOperarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(GridEventosView, True)
        objBuscarGrid.InicializaControlBuscar(GridEventos, GridEventosView, Me.Name, ctlBuscar, False)
    End Sub
    Private Sub EventosCRM()
        Dim sSql As String
        Dim Datos As New Funciones.DiseñoGrid
        ' A populated grid keeps its earlier numGastos summary, so it is cleared here before the
        ' columns are rebuilt.
        If GridEventosView.RowCount > 0 Then
            GridEventosView.Columns("numGastos").Summary.Clear()
        End If
        Dim Filtro As String = ""
        ' If either date is missing, Filtro stays empty and every expense row is loaded without a
        ' date restriction.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            End If

            ' Both bounds are inclusive and are formatted as day/month/four-digit year text inside
            ' the SQL string, so the server must read that format for the comparison to work.
            Filtro = " WHERE CRM_GastosEvento.fDiaEvento>= '" + Format(dtDeFecha.EditValue, "dd/MM/yyyy") + "' AND CRM_GastosEvento.fDiaEvento<='" + Format(dtAFecha.EditValue, "dd/MM/yyyy") + "'"
        End If

        ' The inner joins keep only expense rows that have both an event and an operator
        ' route-sheet row. The left join still keeps rows with no matching Operarios record, which
        ' then have no operator name. Rows are sorted by newest event start, then by expense day
        ' ascending.
        sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.numDietas, 
                       CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.bolPagado, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_GastosEvento.fecFechaPago, 
                       CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, 
                       CRM_Eventos.sLugar, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.strCategoria, CRM_GastosEvento.numIdHROperario, 
                       Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombreOperario FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID INNER JOIN
                       CRM_HojasRuta_Operarios ON CRM_GastosEvento.numIdHROperario = CRM_HojasRuta_Operarios.numId LEFT OUTER JOIN  Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo " & Filtro & " ORDER BY  CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

        ' Each entry gives the caption, field name, width and display type of one grid column.
        Datos.sDatosGridView = {{"Nombre", "sNombreOperario", "250", "Texto"},
                                    {"Nombre", "strNombreCliente", "200", "Memo"},
                                     {"F. Inicio", "fFechaEvento", "90", "FechaLetras"},
                                    {"F. Fin", "fFechaEventoFin", "90", "FechaLetras"},
                                    {"Lugar", "sLugar", "250", "Memo"},
                                    {"id", "numID", "50", "Entero"},
                                    {"id", "numIdHROperario", "50", "Entero"},
                                    {"id Evento", "numIdEvento", "50", "Entero"},
                                    {"Concepto del Pago", "strConcepto", "250", "Memo"},
                                    {"Importe Día", "numGastos", "100", "Importe"},
                                    {"Dietas", "numDietas", "80", "Importe"},
                                    {"Notas", "strNotas", "400", "Memo"},
                                    {"Evento del Usuario", "numIdUsuario", "150", "Entero"}}

        GridEventos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridEventos, GridEventosView, "Eventos Operarios ", Datos.sDatosGridView, "Listado de Eventos", "CRM_GastosEvento", sSql, False, bPrimeraVezEvento, False, False, False, Nothing)
        GridEventosView.OptionsView.ShowViewCaption = False
        GridEventosView.Columns("numID").Visible = False
        GridEventosView.Columns("numIdEvento").Visible = False
        ' The user lookup lets the numIdUsuario column show user names from ConfiguracionUsuarios.
        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridEventosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        GridEventosView.Columns("numGastos").Summary.Clear()
        ' The footer totals use a plain two-decimal format, while the group totals below use a
        ' currency format.
        GridEventosView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})

        GridEventosView.Columns("numDietas").Summary.Clear()
        GridEventosView.Columns("numDietas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDietas", "{0:n2}")})
        objFunciones.CrearSumatorioGrupoGRID(GridEventos, GridEventosView, "numDietas", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridEventos, GridEventosView, "numGastos", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        GridEventosView.OptionsView.ShowFooter = True

        ' Grouping by operator name gives each operator a group row with its own dietas and gastos
        ' sums. The name column is hidden afterwards because the group row already shows it.
        objFunciones.CrearGrupoGRID(GridEventos, GridEventosView, "sNombreOperario", True, 1)
        GridEventosView.OptionsBehavior.Editable = True
        GridEventosView.Columns("numIdHROperario").Visible = False
        GridEventosView.Columns("sNombreOperario").Visible = False
        GridEventosView.ExpandAllGroups()
        ' Only this line marks the first load as done, so an early exit on an invalid date range
        ' leaves the flag unchanged.
        bPrimeraVezEvento = True

    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        EventosCRM()
    End Sub
End Class
