' Keeps a table of per-event commissions in step with the events, budgets, orders and expenses
' held elsewhere in the database, and shows it in a banded grid. btnFiltrar validates a date range
' and calls CargarRejilla. CargarRejilla binds the CRM_Comisiones rows, then recalculates every
' shown row and writes each amount both to the database and to the grid cell. When no rows are
' found, ComprobarEventosNuevos can seed missing commission rows before the filter runs again.
' Once cmdEditar enables editing, ticking a checkbox fires CellValueChanged, which saves the flag
' and recomputes that row's bonus and final amount.
Imports Funciones

Public Class frmComisionesEventos
    ''' <summary>
    ''' Starts False and is set True at the end of the first CargarRejilla. It is passed to
    ''' CrearColumnasGrid and decides whether the saved column layout is loaded, so that layout is
    ''' applied only on the first load.
    ''' </summary>
    Private bPrimeraVez As Boolean

    Private Sub frmComisionesEventos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(Me.gridEventos, Me.gridEventosView, Me.Name, Me.ctlBuscar, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.gridEventosView, False)
        ' The grid opens read-only; CmdEditar_Click is the only place in this form that turns
        ' editing on.
        Me.gridEventosView.OptionsBehavior.Editable = False
        objSlueGrid.CargarUsuarios(Me.slueUsuarioView, Me.slueUsuario, "", False)

        ' Both pickers start on the current date, so a filter run without changes covers only
        ' events dated today.
        Me.dtFecha.EditValue = Now
        Me.dtFechaFin.EditValue = Now

    End Sub

    Private Sub BtnActualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnActualizar.Click
        ComprobarEventosNuevos()
    End Sub

    ''' <summary>
    ''' Seeds CRM_Comisiones with one row per event dated on or after the fixed cutoff that has no
    ''' commission row yet. Existing rows are never touched, so running it twice adds nothing for
    ''' events already seeded. Changed default percentages below reach only rows created afterwards.
    ''' </summary>
    Private Sub ComprobarEventosNuevos()
        Dim nId As Long
        Dim strI As String
        Dim strV As String
        AbrirFrmEspere()

        ' Ordering by numID means new commission IDs are handed out in event order.
        Dim dtPed As DataTable = objFunciones.LlenarDataTable("SELECT numID, IdEtapa, numIdUsuario, strNombreCliente, fFechaEvento FROM CRM_Eventos WHERE fFechaEvento >= '01/01/2019' ORDER BY numID")
        If dtPed.Rows.Count > 0 Then
            Application.DoEvents()
            Dim drPreCli As DataRow = dtPed.Rows(0)
            For Each drPreCli In dtPed.Rows
                ' The progress bar is started with the full row count on every pass of the loop,
                ' not once before it.
                frmPrincipal.IniciaBarraProgreso(dtPed.Rows.Count, "Inicializando Comisiones...")

                ' A result of 0 from this lookup is what the code treats as no commission row for
                ' this event, and only that case inserts.
                Dim nIdAlbCli As Long = objFunciones.Vinculo("CRM_Comisiones", "nIdEvento", "nIdEvento",
                                          drPreCli.Item("numID"), NumTipoDato.Numerico, NumTipoDato.Numerico, "")

                If nIdAlbCli = 0 Then
                    ' The insert for one event runs before the next event's call, so each call
                    ' reads the table as left by the previous insert.
                    nId = objFunciones.ContadorPorMaximo("CRM_Comisiones", "numID")
                    strI = "numID"
                    ' strI and strV grow in step; every column name appended to strI needs its
                    ' value at the same position in strV, or the INSERT columns and values go out
                    ' of line.
                    strV = nId
                    strI &= ",nIdEvento"
                    strV &= "," & drPreCli.Item("numID")
                    strI &= ",nIdEtapa"
                    strV &= "," & drPreCli.Item("IdEtapa")
                    strI &= ",numIdUsuario"
                    strV &= "," & drPreCli.Item("numIdUsuario")
                    strI &= ",strEvento"
                    ' Doubling single quotes keeps a client name with an apostrophe, such as
                    ' Can't, as one SQL literal: 'Can''t'.
                    strV &= ",'" & drPreCli.Item("strNombreCliente").ToString().Replace("'", "''") & "'"
                    strI &= ",fFechaEvento"
                    ' The event date is written as dd/MM/yyyy, the same text format btnFiltrar
                    ' uses when it compares fFechaEvento.
                    strV &= ",'" & Format(drPreCli.Item("fFechaEvento"), "dd/MM/yyyy") & "'"
                    ' Defaults are 5 for the base commission and 10 for each of the five bonus
                    ' parts. For example, 5% of a 2000 budget gives nImpComi 100, and each 10%
                    ' bonus is then 10% of that 100, so 10.
                    strI &= ",nPorComi"
                    strV &= ",5"
                    strI &= ",nPorComiFecha"
                    strV &= ",10"
                    strI &= ",nPorComiCobrado"
                    strV &= ",10"
                    strI &= ",nPorComiValorCli"
                    strV &= ",10"
                    strI &= ",nPorComiValorLugar"
                    strV &= ",10"
                    strI &= ",nPorComiValorDevo"
                    strV &= ",10"

                    objFunciones.ExecuteSql("INSERT INTO CRM_Comisiones (" & strI & ") VALUES (" & strV & ")")
                End If
            Next
        End If
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Binds the rows selected by lSql, then walks every row and recalculates, in order: budget
    ''' total and base commission, order date and date bonus, profitability band and its bonus, and
    ''' finally nImporteFinal. Each value is written to CRM_Comisiones and to the cell, so a reload
    ''' repeats all of the calculations.
    ''' </summary>
    Private Sub CargarRejilla(ByVal lSql As String)
        Dim DiseñoGrid As DiseñoGrid

        ' Each entry is caption, field name, width and display type, and the array order is the
        ' column order. The field names must match CRM_Comisiones columns, because later code
        ' reads and writes cells by these names.
        DiseñoGrid.sDatosGridView = New String(,) {
               {"ID", "nIdEvento", "50", "Entero"},
               {"Evento", "strEvento", "260", "Texto"},
               {"Importe", "nImporte", "90", "Importe"},
               {"%", "nPorComi", "50", "Porcentaje"},
               {"€", "nImpComi", "60", "Importe"},
               {"Usuario", "numIdUsuario", "120", "Texto"},
               {"Fecha Evento", "fFechaEvento", "90", "Fecha"},
               {"Fecha Pedido", "fFechaPedido", "90", "Fecha"},
               {"%", "nPorComiFecha", "50", "Porcentaje"},
               {"€", "nImpComiFecha", "60", "Importe"},
               {"Cobrado", "bCobrado", "70", "CheckBox"},
               {"%", "nPorComiCobrado", "50", "Porcentaje"},
               {"€", "nImpComiCobrado", "60", "Importe"},
               {"Valoración Cliente", "bValorCli", "100", "CheckBox"},
               {"%", "nPorComiValorCli", "50", "Porcentaje"},
               {"€", "nImpComiValorCli", "60", "Importe"},
               {"Valoración Espacio", "bValorLugar", "100", "CheckBox"},
               {"%", "nPorComiValorLugar", "50", "Porcentaje"},
               {"€", "nImpComiValorLugar", "60", "Importe"},
               {"Devolución Material", "bValorDevo", "100", "CheckBox"},
               {"%", "nPorComiValorDevo", "50", "Porcentaje"},
               {"€", "nImpComiValorDevo", "60", "Importe"},
               {"% Rentabilidad", "nPorRenta", "110", "Importe"},
               {"€", "nImpComiRenta", "60", "Importe"},
               {"Importe a Cobrar", "nImporteFinal", "120", "Importe"}
              }

        Me.gridEventos.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.gridEventos, Me.gridEventosView, "Eventos",
                        DiseñoGrid.sDatosGridView, "Listado de Eventos", "CRM_Comisiones", lSql, False, Me.bPrimeraVez, False, False, False, Nothing)

        ' The saved column positions are restored only before the first load; later reloads keep
        ' the layout the user has on screen.
        If Me.bPrimeraVez = False Then objBuscarGrid.CargaConfiguracionPosicionColGrid(Me.gridEventos, Me.gridEventosView)

        Me.bPrimeraVez = True

        ' Header alignment applies only where UseTextOptions is also set; each of these columns
        ' sets both.
        Me.gridEventosView.Columns("nPorComiFecha").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nPorComiFecha").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nImpComiFecha").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nImpComiFecha").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nPorComiCobrado").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nPorComiCobrado").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nImpComiCobrado").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nImpComiCobrado").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nPorComiValorCli").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nPorComiValorCli").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nImpComiValorCli").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nImpComiValorCli").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nPorComiValorLugar").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nPorComiValorLugar").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nImpComiValorLugar").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nImpComiValorLugar").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nPorComiValorDevo").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nPorComiValorDevo").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nImpComiRenta").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridEventosView.Columns("nImpComiRenta").AppearanceHeader.Options.UseTextOptions = True

        Me.gridEventosView.Columns("nImporteFinal").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridEventosView.Columns("nImporteFinal").AppearanceHeader.Options.UseTextOptions = True

        ' The event id column is hidden, but its cells still hold values, and the recalculation
        ' loop reads them through GetRowCellValue.
        Me.gridEventosView.Columns("nIdEvento").Visible = False

        ' lSql is reused here; the filter query is no longer needed because the grid is already
        ' bound.
        lSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Shows the user column as a lookup from ConfiguracionUsuarios, displaying the name for
        ' the stored numIdUsuario.
        objDesignerGridBand.LlenarSlueEnGridView(lSql, Me.gridEventosView, "numIdUsuario", "Código", 80,
                                          "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, 0, 0)

        ' Clearing first leaves exactly one Sum item on the footer, however many times the grid is
        ' reloaded.
        Me.gridEventosView.Columns("nImporteFinal").Summary.Clear()
        Me.gridEventosView.Columns("nImporteFinal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporteFinal", "{0:c2}")})
        Me.gridEventosView.OptionsView.ShowFooter = True

        objFunciones.CrearSumatorioGrupoGRID(gridEventos, gridEventosView, "nImporteFinal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        Me.gridEventos.Visible = True

        Dim nI As Integer
        ' Row handles 0 to RowCount - 1 are visited, and each pass runs several queries and
        ' updates for that row's event.
        For nI = 0 To Me.gridEventosView.RowCount - 1
            ' Sums non-rejected budget totals for the event. SQL SUM over no rows still returns
            ' one row holding NULL, so Rows.Count is normally 1 here.
            lSql = "SELECT SUM(numTotalImporte) AS nBI FROM PreClientes WHERE numIdEvento =" & Me.gridEventosView.GetRowCellValue(nI, "nIdEvento") & " AND strEstado<>'Rechazado'"
            Dim dtAlb As DataTable
            dtAlb = objFunciones.LlenarDataTable(lSql)
            Dim dr As DataRow
            Dim nPorcentaje As Single
            Dim nBI As Single
            Dim nCoste As Single
            Dim nGastos As Single
            If dtAlb.Rows.Count > 0 Then
                dr = dtAlb.Rows(0)

                Me.gridEventosView.SetRowCellValue(nI, "nImporte", objFunciones.QuitarNuloN(dr.Item("nBI")))

                'Actualiza las Comisiones
                If objFunciones.QuitarNuloN(dr.Item("nBI")) <> 0 Then
                    ' Base commission is nPorComi percent of the budget total; for example 5 ×
                    ' 2000 / 100 = 100.
                    nPorcentaje = ((objFunciones.QuitarNuloN(Me.gridEventosView.GetRowCellValue(nI, "nPorComi")) * objFunciones.QuitarNuloN(dr.Item("nBI"))) / 100)

                    lSql = "UPDATE CRM_Comisiones SET " & _
                        "nImporte=" & objFunciones.PuntosXComas(dr.Item("nBI"), False) & ", " & _
                        "nImpComi=" & objFunciones.PuntosXComas(nPorcentaje, False) & _
                        " WHERE nIdEvento=" & Me.gridEventosView.GetRowCellValue(nI, "nIdEvento")
                    objFunciones.ExecuteSql(lSql)

                    ' The cell is updated at once because the date and profitability bonuses below
                    ' read nImpComi from the grid within this same pass.
                    Me.gridEventosView.SetRowCellValue(nI, "nImpComi", nPorcentaje)
                End If
            End If

            ' Takes the most recent order date for the event.
            lSql = "SELECT MAX(fecFecha) AS fFecha FROM PedClientes WHERE numIdEvento =" & Me.gridEventosView.GetRowCellValue(nI, "nIdEvento")
            dtAlb = objFunciones.LlenarDataTable(lSql)
            If dtAlb.Rows.Count > 0 Then
                dr = dtAlb.Rows(0)

                ' With no orders MAX yields NULL, which fails IsDate, so fFechaPedido and
                ' nImpComiFecha keep whatever they held before.
                If IsDate(dr.Item("fFecha")) Then
                    lSql = "UPDATE CRM_Comisiones SET " & _
                        "fFechaPedido='" & Format(dr.Item("fFecha"), "dd/MM/yyyy") & "'" & _
                        " WHERE nIdEvento=" & Me.gridEventosView.GetRowCellValue(nI, "nIdEvento")
                    objFunciones.ExecuteSql(lSql)

                    Me.gridEventosView.SetRowCellValue(nI, "fFechaPedido", dr.Item("fFecha"))

                    Dim fFechaPedido As Date = dr.Item("fFecha")
                    ' The date bonus applies only when the latest order plus 7 days is strictly
                    ' before the event. An order on the 1st with the event on the 10th gives the
                    ' 8th, which earns the bonus; an event on the 8th earns nothing.
                    fFechaPedido = fFechaPedido.AddDays(7)

                    If fFechaPedido < Me.gridEventosView.GetRowCellValue(nI, "fFechaEvento") Then
                        ' For example, nImpComi 100 × nPorComiFecha 10 / 100 = 10.
                        nPorcentaje = ((Me.gridEventosView.GetRowCellValue(nI, "nImpComi") * Me.gridEventosView.GetRowCellValue(nI, "nPorComiFecha")) / 100)

                        lSql = "UPDATE CRM_Comisiones SET " & _
                            "nImpComiFecha=" & objFunciones.PuntosXComas(nPorcentaje, False) & _
                            " WHERE numID =" & Me.gridEventosView.GetRowCellValue(nI, "numID")
                        objFunciones.ExecuteSql(lSql)

                        Me.gridEventosView.SetRowCellValue(nI, "nImpComiFecha", nPorcentaje)
                    Else
                        ' EjecutarPar binds the row's numID to @p0 instead of building the value
                        ' into the SQL text.
                        EjecutarPar("UPDATE CRM_Comisiones SET nImpComiFecha=0 WHERE numID=@p0", Me.gridEventosView.GetRowCellValue(nI, "numID"))

                        Me.gridEventosView.SetRowCellValue(nI, "nImpComiFecha", 0)
                    End If

                End If
            End If

            If Me.gridEventosView.GetRowCellValue(nI, "nIdEvento") <> 0 Then
                ' Reads budget total, special base and cost for non-rejected budgets; nBI becomes
                ' total minus cost, the margin used for the profitability ratio.
                lSql = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM PreClientes WHERE numIdEvento =" & Me.gridEventosView.GetRowCellValue(nI, "nIdEvento") & " AND strEstado<>'Rechazado'"
                dtAlb = objFunciones.LlenarDataTable(lSql)
                If dtAlb.Rows.Count > 0 Then
                    dr = dtAlb.Rows(0)
                    nCoste = objFunciones.QuitarNuloN(dr.Item("nImporte")) - objFunciones.QuitarNuloN(dr.Item("nCoste"))
                    nBI = objFunciones.QuitarNuloN(dr.Item("nImporte")) - objFunciones.QuitarNuloN(dr.Item("nCoste"))
                End If
            End If

            ' Event expenses are summed, and the total is taken away from the margin in the ratio
            ' below.
            lSql = "SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numIdEvento =" & Me.gridEventosView.GetRowCellValue(nI, "nIdEvento")
            dtAlb = objFunciones.LlenarDataTable(lSql)
            If dtAlb.Rows.Count > 0 Then
                dr = dtAlb.Rows(0)

                nCoste = nCoste - objFunciones.QuitarNuloN(dr.Item("nGastos"))
                nGastos = objFunciones.QuitarNuloN(dr.Item("nGastos"))
            End If

            ' The profitability ratio is the percentage of margin left after expenses, cut down to
            ' a whole number by Int. For example, a margin of 1000 with 400 of expenses gives 60.
            Dim nPorRenta As Single = ((nBI - nGastos) * 100) / nBI
            nPorRenta = Int(nPorRenta)
            ' The three bands are below 36, 36 to 69, and above 69. After Int they cannot overlap:
            ' 69.9 becomes 69 and falls in the middle band. The nPorRenta cell holds the band (0,
            ' 25 or 50), not the raw ratio.
            If nPorRenta < 36 Then
                EjecutarPar("UPDATE CRM_Comisiones SET nImpComiRenta=0 WHERE numID=@p0", Me.gridEventosView.GetRowCellValue(nI, "numID"))

                Me.gridEventosView.SetRowCellValue(nI, "nImpComiRenta", 0)
                Me.gridEventosView.SetRowCellValue(nI, "nPorRenta", 0)
            End If
            If nPorRenta >= 36 And nPorRenta <= 69 Then
                ' The middle band pays 25% of the base commission; for example, nImpComi 100 gives
                ' 25.
                nPorcentaje = ((Me.gridEventosView.GetRowCellValue(nI, "nImpComi") * 25) / 100)

                lSql = "UPDATE CRM_Comisiones SET " & _
                    "nImpComiRenta=" & objFunciones.PuntosXComas(nPorcentaje, False) & _
                    " WHERE numID =" & Me.gridEventosView.GetRowCellValue(nI, "numID")
                objFunciones.ExecuteSql(lSql)

                Me.gridEventosView.SetRowCellValue(nI, "nImpComiRenta", nPorcentaje)
                Me.gridEventosView.SetRowCellValue(nI, "nPorRenta", 25)
            End If
            If nPorRenta > 69 Then
                ' The top band pays 50% of the base commission; for example, nImpComi 100 gives
                ' 50.
                nPorcentaje = ((Me.gridEventosView.GetRowCellValue(nI, "nImpComi") * 50) / 100)

                lSql = "UPDATE CRM_Comisiones SET " & _
                    "nImpComiRenta=" & objFunciones.PuntosXComas(nPorcentaje, False) & _
                    " WHERE numID =" & Me.gridEventosView.GetRowCellValue(nI, "numID")
                objFunciones.ExecuteSql(lSql)

                Me.gridEventosView.SetRowCellValue(nI, "nImpComiRenta", nPorcentaje)
                Me.gridEventosView.SetRowCellValue(nI, "nPorRenta", 50)
            End If

            'Actualiza el importe final a Cobrar
            lSql = "UPDATE CRM_Comisiones SET " & _
                "nImporteFinal=nImpComiCobrado+nImpComiValorCli+nImpComiValorLugar+nImpComiValorDevo+nImpComiRenta+nImpComiFecha" & _
                " WHERE numID =" & Me.gridEventosView.GetRowCellValue(nI, "numID")
            objFunciones.ExecuteSql(lSql)

            Dim nImporte As Single = objFunciones.Vinculo("CRM_Comisiones", "nImporteFinal", "numID",
                                          Me.gridEventosView.GetRowCellValue(nI, "numID"), NumTipoDato.Numerico,
                                          NumTipoDato.Numerico, "")

            Me.gridEventosView.SetRowCellValue(nI, "nImporteFinal", nImporte)
        Next

    End Sub

    ''' <summary>
    ''' Checks that both dates are present and in order, loads the matching commission rows, and, if
    ''' none are found, offers to seed commissions and runs itself again.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFiltrar.Click
        If Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio", False, False, False, "", "")
            dtFecha.ShowPopup()

            Exit Sub
        End If
        If Not IsDate(dtFechaFin.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtFechaFin.ShowPopup()

            Exit Sub
        End If
        ' Only reached when both dates passed the checks above; the start date may equal the end
        ' date.
        If (IsDate(dtFecha.EditValue) And IsDate(dtFechaFin.EditValue)) Then
            If CDate(dtFecha.EditValue) > CDate(dtFechaFin.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")

                Exit Sub
            End If
        End If

        AbrirFrmEspere()

        ' Both bounds are inclusive and are sent as dd/MM/yyyy text, the format
        ' ComprobarEventosNuevos uses when it stores fFechaEvento.
        Dim lSql As String = "SELECT * FROM CRM_Comisiones WHERE fFechaEvento>='" & Format(dtFecha.EditValue, "dd/MM/yyyy") &
            "' AND fFechaEvento<='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

        ' The user filter is added only when the lookup shows a selection; an empty lookup lists
        ' every user.
        If slueUsuario.Text <> "" Then
            lSql &= " AND numIdUsuario=" & slueUsuario.EditValue
        End If

        Call CargarRejilla(lSql)

        CerrarFrmEspere()

        Application.DoEvents()
        If Me.gridEventosView.RowCount = 0 Then
            ' Answering No leaves the empty grid. Otherwise seeding runs and PerformClick repeats
            ' every validation and the query. If seeding adds nothing in the range, the same
            ' question appears again until the user answers No.
            If objMsgBoxVoz.Show("No se han encontrado Eventos", False, True, False, "¿Desea Actualizar los Eventos?", "") = MsgBoxResult.No Then Exit Sub

            Me.ComprobarEventosNuevos()

            btnFiltrar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Handles only Boolean columns. It saves the new flag as 1 or 0 to the column with the same
    ''' field name, recomputes the matching bonus for the four known checkboxes, and then recomputes
    ''' the final amount. Setting the non-Boolean result cells raises this event again, but the
    ''' outer Select ignores those columns.
    ''' </summary>
    Private Sub gridEventosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridEventosView.CellValueChanged
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim BarraSql As String
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Boolean")
                Dim strValor As String = "0"
                If e.Value = True Then
                    strValor = "1"
                Else
                    strValor = "0"
                End If
                ' The column name in this UPDATE comes from the edited column's FieldName, so
                ' every Boolean grid field must also exist in CRM_Comisiones.
                BarraSql = "UPDATE CRM_Comisiones SET " & e.Column.FieldName & "=" & strValor &
                                 " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(BarraSql)

                ' These cases match the column Name, not the FieldName, so they depend on columns
                ' being named col followed by the field. Any other Boolean column is saved and the
                ' final amount recomputed, with no bonus change.
                Select Case e.Column.Name
                    Case "colbCobrado"
                        If strValor = 1 Then
                            ' The bonus is the percentage of the base commission; for example,
                            ' nImpComi 100 × nPorComiCobrado 10 / 100 = 10. Unticking stores 0
                            ' instead.
                            Dim nPorcentaje As Single = ((View.GetRowCellValue(e.RowHandle, "nImpComi") * View.GetRowCellValue(e.RowHandle, "nPorComiCobrado")) / 100)

                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiCobrado=" & objFunciones.PuntosXComas(nPorcentaje, False) &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiCobrado", nPorcentaje)
                        Else
                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiCobrado=0" &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiCobrado", 0)
                        End If
                    Case "colbValorCli"
                        If strValor = 1 Then
                            ' Same rule for the client rating: nImpComi × nPorComiValorCli / 100
                            ' when ticked, 0 when cleared.
                            Dim nPorcentaje As Single = ((View.GetRowCellValue(e.RowHandle, "nImpComi") * View.GetRowCellValue(e.RowHandle, "nPorComiValorCli")) / 100)

                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiValorCli=" & objFunciones.PuntosXComas(nPorcentaje, False) &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiValorCli", nPorcentaje)
                        Else
                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiValorCli=0" &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiValorCli", 0)
                        End If

                    Case "colbValorLugar"
                        If strValor = 1 Then
                            ' Same rule for the venue rating: nImpComi × nPorComiValorLugar / 100
                            ' when ticked, 0 when cleared.
                            Dim nPorcentaje As Single = ((View.GetRowCellValue(e.RowHandle, "nImpComi") * View.GetRowCellValue(e.RowHandle, "nPorComiValorLugar")) / 100)

                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiValorLugar=" & objFunciones.PuntosXComas(nPorcentaje, False) &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiValorLugar", nPorcentaje)
                        Else
                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiValorLugar=0" &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiValorLugar", 0)
                        End If

                    Case "colbValorDevo"
                        If strValor = 1 Then
                            ' Same rule for the material return: nImpComi × nPorComiValorDevo /
                            ' 100 when ticked, 0 when cleared.
                            Dim nPorcentaje As Single = ((View.GetRowCellValue(e.RowHandle, "nImpComi") * View.GetRowCellValue(e.RowHandle, "nPorComiValorDevo")) / 100)

                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiValorDevo=" & objFunciones.PuntosXComas(nPorcentaje, False) &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiValorDevo", nPorcentaje)
                        Else
                            BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImpComiValorDevo=0" &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                            objFunciones.ExecuteSql(BarraSql)

                            Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImpComiValorDevo", 0)
                        End If
                End Select

                'Actualiza el importe final a Cobrar
                BarraSql = "UPDATE CRM_Comisiones SET " &
                                "nImporteFinal=nImpComiCobrado+nImpComiValorCli+nImpComiValorLugar+nImpComiValorDevo+nImpComiRenta+nImpComiFecha" &
                                " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(BarraSql)

                Dim nImporte As Single = objFunciones.Vinculo("CRM_Comisiones", "nImporteFinal", "numID",
                        View.GetRowCellValue(e.RowHandle, "numID"),
                                          NumTipoDato.Numerico, NumTipoDato.Numerico, "")

                Me.gridEventosView.SetRowCellValue(e.RowHandle, "nImporteFinal", nImporte)
        End Select
    End Sub

    ''' <summary>
    ''' While the auto filter row is hidden, a change to a Boolean cell sends Tab to move focus out
    ''' of the cell, so the checkbox edit is committed right away and reaches CellValueChanged.
    ''' </summary>
    Private Sub gridEventosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridEventosView.CellValueChanging
        If Me.gridEventosView.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.Boolean")
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Hides each percentage whose matching amount is 0 by painting its text in the background
    ''' colour. A non-zero final amount is shown white on sea green, and the profitability band is
    ''' marked yellow for 25 and lime green for 50.
    ''' </summary>
    Private Sub gridEventosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridEventosView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.Column.FieldName = "nPorComi" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImpComi")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        If e.Column.FieldName = "nPorComiFecha" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImpComiFecha")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        If e.Column.FieldName = "nPorComiCobrado" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImpComiCobrado")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        If e.Column.FieldName = "nPorComiValorCli" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImpComiValorCli")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        If e.Column.FieldName = "nPorComiValorLugar" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImpComiValorLugar")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        If e.Column.FieldName = "nPorComiValorDevo" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImpComiValorDevo")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If

        ' A zero final amount is hidden in the same way; any other value gets the highlighted
        ' colours.
        If e.Column.FieldName = "nImporteFinal" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nImporteFinal")) = 0 Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            Else
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.SeaGreen
            End If
        End If

        If e.Column.FieldName = "nPorRenta" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nPorRenta")) = 25 Then
                e.Appearance.ForeColor = Color.Black
                e.Appearance.BackColor = Color.Yellow
            End If

            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nPorRenta")) = 50 Then
                e.Appearance.ForeColor = Color.Black
                e.Appearance.BackColor = Color.LimeGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches view editing on and off together with AllowEdit on the four checkbox columns; a
    ''' cell can be edited only while both are on. AllowEdit on the other columns is not changed
    ''' here.
    ''' </summary>
    Private Sub CmdEditar_Click(sender As Object, e As EventArgs) Handles cmdEditar.Click
        If Not Me.gridEventosView.OptionsBehavior.Editable Then
            Me.gridEventosView.OptionsBehavior.Editable = True

            Me.gridEventosView.Columns("bValorCli").OptionsColumn.AllowEdit = True
            Me.gridEventosView.Columns("bCobrado").OptionsColumn.AllowEdit = True
            Me.gridEventosView.Columns("bValorLugar").OptionsColumn.AllowEdit = True
            Me.gridEventosView.Columns("bValorDevo").OptionsColumn.AllowEdit = True
        Else
            Me.gridEventosView.OptionsBehavior.Editable = False

            Me.gridEventosView.Columns("bValorCli").OptionsColumn.AllowEdit = False
            Me.gridEventosView.Columns("bCobrado").OptionsColumn.AllowEdit = False
            Me.gridEventosView.Columns("bValorLugar").OptionsColumn.AllowEdit = False
            Me.gridEventosView.Columns("bValorDevo").OptionsColumn.AllowEdit = False
        End If
    End Sub

End Class
