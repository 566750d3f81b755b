' Keeps the commercial-strategy grid for the year in sAñoElegido. The entry panel checks for a
' group, a sales count and a sale amount. It then inserts a row into EstrategiaComercial with the
' margin and totals derived from those values, and reloads the grid. CargarRejillaEstrategia
' rebuilds the grid from that table, groups it by group code with column and group sums, and fills
' the summary boxes with yearly and monthly margin targets, in total and per representative.
' CargarObjetivos spreads the year's sales or margin sum evenly over twelve months in
' EstrategiaComercial_Anual, updating that year and type or inserting it. Every query filters on
' the shared sAñoElegido.
Imports Funciones

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub cmdOKConcepto_Click(sender As Object, e As EventArgs) Handles cmdOKConcepto.Click
        ' Antes de Insertar en la Tabla, se realizan Diversos Controles.

        ' 1 NO puede dejar el Grupo Vacío
        If slueGrupos.Text = "" Then
            ' The group is checked through its displayed text, so an empty selection opens the
            ' lookup popup for the user and stops before anything is written.
            objMsgBoxVoz.Show("Seleccione un Grupo", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Exit Sub
        End If

        ' 2 NO puede dejar Sin Introducir La Cantidad de Ventas
        If txtNumeroVentas.EditValue = 0 Then
            ' A sales count of zero is refused because every total below is multiplied by it and
            ' would be stored as zero.
            objMsgBoxVoz.Show("Introduzca la Cantidad de Ventas", False, False, False, "", "")
            txtNumeroVentas.Focus()
            Exit Sub
        End If

        ' 3 NO puede dejar Sin Introducir El Importe de Venta
        If txtVenta.EditValue = 0 Then
            ' Only the sale amount is required; the cost may stay at zero, in which case the whole
            ' sale counts as margin.
            objMsgBoxVoz.Show("Introduzca el Importe la Venta", False, False, False, "", "")
            txtVenta.Focus()
            Exit Sub
        End If

        ' Insertamos en la Tabla EstrategiaComercial
        Dim sUpdate As String, sCampos As String, sValores As String
        ' The numID value comes from objFunciones.Contador for this table and is converted with
        ' CLng because it is the primary key.
        sCampos = "numID" : sValores = CLng(objFunciones.Contador("EstrategiaComercial", "A")) ' El Campo ID es Clave Principal

        sCampos &= ",numAño" : sValores &= "," & sAñoElegido
        ' The group is stored by its code (EditValue), not by the description shown in the lookup.
        sCampos &= ",numCdGrupo" : sValores &= "," & slueGrupos.EditValue ' CampoSlue
        ' Only the concept text goes through CaracterNoValido before being quoted; the numeric
        ' values are formatted with PuntosXComas instead.
        sCampos &= ",strConcepto" : sValores &= ",'" & objFunciones.CaracterNoValido(txtConcepto.Text) & "'"
        sCampos &= ",numNumeroVentas" : sValores &= "," & txtNumeroVentas.EditValue
        sCampos &= ",numCoste" : sValores &= "," & objFunciones.PuntosXComas(txtCoste.EditValue, False)
        sCampos &= ",numVenta" : sValores &= "," & objFunciones.PuntosXComas(txtVenta.EditValue, False)
        ' Derived columns are computed here rather than read from the grid, e.g. venta 50, coste
        ' 30, ventas 10 give numBene 20, numTotalBene 200 and numTotalVenta 500.
        sCampos &= ",numBene" : sValores &= "," & objFunciones.PuntosXComas(txtVenta.EditValue - txtCoste.EditValue, False)
        sCampos &= ",numTotalBene" : sValores &= "," & objFunciones.PuntosXComas((txtVenta.EditValue - txtCoste.EditValue) * txtNumeroVentas.EditValue, False)
        sCampos &= ",numTotalVenta" : sValores &= "," & objFunciones.PuntosXComas(txtVenta.EditValue * txtNumeroVentas.EditValue, False)

        sUpdate = "INSERT INTO EstrategiaComercial (" + sCampos + ") VALUES (" + sValores + ")"

        ' The grid is reloaded right after the insert so the new row, the group sums and the
        ' summary boxes include it.
        objFunciones.ExecuteSql(sUpdate)
        CargarRejillaEstrategia()

        ' Inicilizamos a Cero los Importes y el Focos
        txtNumeroVentas.EditValue = 0
        ' Only the amounts and concept are cleared; the chosen group stays selected so several
        ' concepts can be entered for the same group in a row.
        txtCoste.EditValue = 0
        txtVenta.EditValue = 0
        txtConcepto.Text = ""
        txtConcepto.Focus()
    End Sub

    ''' <summary>
    ''' Cancel resets the three amounts but, unlike the OK button, leaves the concept text as typed.
    ''' </summary>
    Private Sub cmdCancelConcepto_Click(sender As Object, e As EventArgs) Handles cmdCancelConcepto.Click
        txtNumeroVentas.EditValue = 0
        txtCoste.EditValue = 0
        txtVenta.EditValue = 0
        txtConcepto.Focus()
    End Sub

    ''' <summary>
    ''' Opens the auxiliary editor on EstrategiaComercial_Grupos as a modal dialog, so the reloads
    ''' below run only after it closes.
    ''' </summary>
    Private Sub cmdBuscarGrupo_Click(sender As Object, e As EventArgs) Handles cmdBuscarGrupo.Click
        Dim frmAuxiliar As New Auxiliares.frmAuxiliar

        frmAuxiliar.sTabla = "EstrategiaComercial_Grupos"
        frmAuxiliar.ShowDialog()

        ' Both the entry lookup and the grid are refreshed so groups added or changed in the
        ' editor appear in each.
        objSlueGrid.CargarGruposEstratComer(slueGruposView, slueGrupos)
        CargarRejillaEstrategia()

    End Sub

    ''' <summary>
    ''' Public entry point that rebuilds the whole grid and the summary boxes for sAñoElegido; it is
    ''' also called after every insert and after editing groups.
    ''' </summary>
    Public Sub CargarRejillaEstrategia()

        Dim SQL As String
        Dim oColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim oItem As DevExpress.XtraGrid.GridSummaryItem
        Dim oDs As New DataSet()
        Dim dTabla As New DataTable
        Dim oRow As DataRow
        Dim oDiseñoGrid As New DiseñoGrid

        ' The summary boxes are zeroed first so that a year with no rows, which exits early below,
        ' shows zeros instead of the previous year's figures.
        txtMargenBrutoR.EditValue = 0 : txtTotalVentaR.EditValue = 0

        txtAnualTE.EditValue = 0 : txtMensualTE.EditValue = 0
        txtMensualPC.EditValue = 0 : txtAnualPC.EditValue = 0


        ' Cargar los Supuestos de La Estrategia
        SQL = "SELECT numID, numAño, numCdGrupo, strConcepto, numNumeroVentas, numCoste, numVenta, numBene, numTotalBene, numTotalVenta" &
                " FROM EstrategiaComercial WHERE numAño=" & sAñoElegido

        ' Each entry gives caption, field name, width and value kind for one column; captions come
        ' from objTextoGrid, except numID, which uses its field name.
        oDiseñoGrid.sDatosGridView = {
                                     {"numID", "numID", "95", "Entero"},
                                     {objTextoGrid.Text("gridEstrategiaAño"), "numAño", "70", "Entero"},
                                     {objTextoGrid.Text("gridEstrategiaGrupo"), "numCdGrupo", "70", "Entero"},
                                     {objTextoGrid.Text("gridEstrategiaConcepto"), "strConcepto", "400", "Memo"},
                                     {objTextoGrid.Text("gridEstrategiaNumeroVentas"), "numNumeroVentas", "120", "Entero"},
                                     {objTextoGrid.Text("gridEstrategiaCoste"), "numCoste", "100", "Importe"},
                                     {objTextoGrid.Text("gridEstrategiaVenta"), "numVenta", "100", "Importe"},
                                     {objTextoGrid.Text("gridEstrategiaMB"), "numBene", "100", "Importe"},
                                     {objTextoGrid.Text("gridEstrategiaTotalMB"), "numTotalBene", "100", "Importe"},
                                     {objTextoGrid.Text("gridEstrategiaFacturacion"), "numTotalVenta", "120", "Importe"}
                                     }

        grdEstrategia.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEstrategia, grdEstrategiaView, "Estrategia Comercial",
                                                               oDiseñoGrid.sDatosGridView, "Estrategia Comercial", "EstrategiaComercial", SQL,
                                                               False, bPrimeraVez, False, False, False)

        ' With no rows the grid is left without hidden columns, lookups or summaries, and
        ' bPrimeraVez is not set.
        If grdEstrategiaView.RowCount = 0 Then
            Exit Sub
        End If

        '07 Oculto el ID y el Grupo, que son códigos fijos, para que no los pueda modificar
        With grdEstrategiaView
            ' ID and group code are hidden as raw numbers; the group stays visible as the grouping
            ' level created further down.
            .Columns("numID").Visible = False
            .Columns("numCdGrupo").Visible = False
        End With

        ' Cargar Slue del Grupo
        SQL = "SELECT numCdGrupo, strDescripcion FROM EstrategiaComercial_Grupos"
        ' Binds the numCdGrupo column to EstrategiaComercial_Grupos so codes are shown with their
        ' description.
        objDesignerGridBand.LlenarSlueEnGrid(SQL, grdEstrategiaView, "numCdGrupo", objTextoGrid.Text("gridEstrategiaGrupo"), 60, "strDescripcion", objTextoGrid.Text("gridEstrategiaDescripcion"), 150, "numCdGrupo")

        ' Only these five columns are made editable; the year and the derived margin and total
        ' columns are not enabled here.
        grdEstrategiaView.Columns("numCdGrupo").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("strConcepto").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("numNumeroVentas").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("numCoste").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("numVenta").OptionsColumn.AllowEdit = True

        ' Borro los posibles Sumatorios que tuviesen
        grdEstrategiaView.Columns("numTotalBene").Summary.Clear()
        ' Existing summaries are cleared before adding new ones so that repeated reloads do not
        ' stack a second sum on the same column.
        grdEstrategiaView.Columns("numTotalVenta").Summary.Clear()

        '04 Añado los Sumatorios que Deseo para las Columnas Numéricas
        oItem = New DevExpress.XtraGrid.GridColumnSummaryItem
        ' Footer sum of total margin shown as currency with two decimals; the same is done for
        ' total sales next.
        oItem.FieldName = "numTotalBene" : oItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : oItem.DisplayFormat = "{0:c2}"
        grdEstrategiaView.Columns("numTotalBene").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {oItem})

        oItem = New DevExpress.XtraGrid.GridColumnSummaryItem
        oItem.FieldName = "numTotalVenta" : oItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : oItem.DisplayFormat = "{0:c2}"
        grdEstrategiaView.Columns("numTotalVenta").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {oItem})

        grdEstrategiaView.OptionsView.ShowFooter = True ' Añado el Pie Sumatorio

        ' Rows are grouped by group code and each group gets its own margin and sales subtotals,
        ' shown expanded.
        objFunciones.CrearGrupoGRID(grdEstrategia, grdEstrategiaView, "numCdGrupo")
        objFunciones.CrearSumatorioGrupoGRID(grdEstrategia, grdEstrategiaView, "numTotalBene")
        objFunciones.CrearSumatorioGrupoGRID(grdEstrategia, grdEstrategiaView, "numTotalVenta")

        ' Dar Permiso para Poder Editar en la Rejilla
        grdEstrategiaView.OptionsBehavior.Editable = True

        ' Ponemos los Grupos Expandidos
        grdEstrategiaView.ExpandAllGroups()
        ' Set after the first full load; the next call passes it to CrearColumnasGrid.
        bPrimeraVez = True

        ' Calculamos el total de la Venta
        SQL = "SELECT SUM(numTotalBene) AS Margen, SUM(numTotalVenta) AS Venta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido
        ' An aggregate query without GROUP BY returns one row even for an empty year, with null
        ' sums, which QuitarNuloN turns into zero.
        dTabla = objFunciones.LlenarDataTable(SQL)

        If dTabla.Rows.Count > 0 Then
            oRow = dTabla.Rows(0)
            txtMargenBrutoR.EditValue = objFunciones.QuitarNuloN(oRow("Margen"))
            txtTotalVentaR.EditValue = objFunciones.QuitarNuloN(oRow("Venta"))

            ' Calculamos donde tenemos que acudir
            txtAnualTE.EditValue = oRow("Margen")
            ' The monthly target is the yearly margin divided by 12, e.g. 1200 gives 100.
            txtMensualTE.EditValue = txtMargenBrutoR.EditValue / 12

            ' Counts the representatives flagged with bEstrategiaCom=1 to split the target among
            ' them.
            SQL = "SELECT COUNT(numCdRepresentante) AS Repre FROM Representantes WHERE bEstrategiaCom=1"
            dTabla = objFunciones.LlenarDataTable(SQL)

            If dTabla.Rows.Count > 0 Then
                oRow = dTabla.Rows(0)
                ' With no flagged representatives the per-person boxes stay at zero instead of
                ' dividing by zero; e.g. monthly 100 over 4 gives 25 a month and 300 a year.
                If objFunciones.QuitarNuloN(oRow("Repre")) <> 0 Then
                    txtMensualPC.EditValue = txtMensualTE.EditValue / oRow("Repre")
                    txtAnualPC.EditValue = txtMensualPC.EditValue * 12
                End If
            End If
            ' The team label shows the representative count used for the split.
            lblEquipo.Text = "EQUIPO COMPUESTO POR " & oRow("Repre") & " COMERCIALES"
        End If
    End Sub

    ''' <summary>
    ''' Writes the yearly target of type sTipo into EstrategiaComercial_Anual, keyed by year plus
    ''' type, with the sum split into twelve equal months.
    ''' </summary>
    Private Sub CargarObjetivos(sTipo As String)
        Dim SQL As String
        Dim oDiseñoGrid As New DiseñoGrid
        Dim oDs As New DataSet()
        Dim dTabla As DataTable
        Dim oRow As DataRow
        Dim dTablaCuenta As DataTable
        Dim sCampos As String
        Dim sValores As String

        Select Case sTipo
            Case "OBJETIVOS FACTURACIÓN"
                SQL = "SELECT SUM(numTotalVenta) AS Venta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido
            Case "OBJETIVOS MARGEN BRUTO"
                ' Both branches alias their sum as "Venta" so the code below reads a single column
                ' name whichever type was asked for.
                SQL = "SELECT SUM(numTotalBene) AS Venta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido
        End Select

        dTabla = objFunciones.LlenarDataTable(SQL)
        If dTabla.Rows.Count > 0 Then
            oRow = dTabla.Rows(0)

            ' Compruebo si está creado el Año
            SQL = "SELECT numAño FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='" & sTipo & "'"
            ' Whether a row already exists for this year and type decides between the UPDATE and
            ' the INSERT below, so each year and type keeps a single row.
            dTablaCuenta = objFunciones.LlenarDataTable(SQL)

            If dTablaCuenta.Rows.Count > 0 Then
                ' The monthly share is computed once and written to all twelve months, e.g. a sum
                ' of 6000 gives 500 per month and 6000 as total.
                Dim sMes As String = objFunciones.PuntosXComas(objFunciones.QuitarNuloN(oRow("Venta")) / 12, False)
                SQL = "UPDATE EstrategiaComercial_Anual SET " &
                       "numEne=" & sMes & ", " &
                       "numFeb=" & sMes & ", " &
                       "numMar=" & sMes & ", " &
                       "numAbr=" & sMes & ", " &
                       "numMay=" & sMes & ", " &
                       "numJun=" & sMes & ", " &
                       "numJul=" & sMes & ", " &
                       "numAgo=" & sMes & ", " &
                       "numSep=" & sMes & ", " &
                       "numOct=" & sMes & ", " &
                       "numNov=" & sMes & ", " &
                       "numDic=" & sMes & ", " &
                       "numTotalObjetivo=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(oRow("Venta")), False) &
                       " WHERE numAño=" & sAñoElegido & " AND strTipo='" & sTipo & "'"
                ' The update overwrites every month, so any per-month values already stored for
                ' this year and type are replaced by the even split.
                objFunciones.ExecuteSql(SQL)

            Else
                ' Debe ser Nuevo
                ' 01 Asignamos el Id de la Venta
                sCampos = "numID" : sValores = CLng(objFunciones.Contador("EstrategiaComercial_Anual", "A")) ' El Campo ID es Clave Principal

                ' The type text is stored as given and must match the strTipo used in the
                ' existence check above.
                sCampos &= ",numAño" : sValores &= "," & sAñoElegido
                sCampos &= ",strTipo" : sValores &= ",'" & sTipo & "'"
                Try
                    ' The value is appended before its column name, so if the first division fails
                    ' both lists are still aligned when the catch branch adds its columns.
                    sValores &= "," & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(oRow("Venta") / 12), False)
                    sCampos &= ",numEne"

                    ' The remaining months divide the sum without QuitarNuloN.
                    sCampos &= ",numFeb" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numMar" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numAbr" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numMay" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numJun" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numJul" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numAgo" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numSep" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numOct" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numNov" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numDic" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta") / 12, False)
                    sCampos &= ",numTotalObjetivo" : sValores &= "," & objFunciones.PuntosXComas(oRow("Venta"), False)

                Catch ex As Exception
                    ' If the divisions fail, for example on a null sum, the row is still created
                    ' with every month and the total set to zero.
                    sCampos &= ",numEne" : sValores &= ",0"
                    sCampos &= ",numFeb" : sValores &= ",0"
                    sCampos &= ",numMar" : sValores &= ",0"
                    sCampos &= ",numAbr" : sValores &= ",0"
                    sCampos &= ",numMay" : sValores &= ",0"
                    sCampos &= ",numJun" : sValores &= ",0"
                    sCampos &= ",numJul" : sValores &= ",0"
                    sCampos &= ",numAgo" : sValores &= ",0"
                    sCampos &= ",numSep" : sValores &= ",0"
                    sCampos &= ",numOct" : sValores &= ",0"
                    sCampos &= ",numNov" : sValores &= ",0"
                    sCampos &= ",numDic" : sValores &= ",0"
                    sCampos &= ",numTotalObjetivo" : sValores &= ",0"
                End Try

                ' The row is inserted with the new numID, the year, the type and the twelve
                ' monthly values plus their total.
                SQL = "INSERT INTO EstrategiaComercial_Anual (" + sCampos + ") VALUES (" + sValores + ")"
                objFunciones.ExecuteSql(SQL)
            End If
        End If
    End Sub

End Class
