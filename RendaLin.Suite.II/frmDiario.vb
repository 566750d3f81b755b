' Shows accounting journal lines from Xdiario in a grid and writes edits straight back to the
' database. Each source button, combined with the rgOpciones choice, picks a numbered query in
' CreaResulset. LlenaGridAsientos then loads that query into a grid grouped by ASIEN, with debit
' and credit totals. CellValueChanged turns each cell edit into an UPDATE keyed by ASIEN and
' SUBCTA, and it depends on CellValueChanging having stored the pre-edit text in sAntiguoValor
' first. The Delete key, once confirmed, sets BOLTRAS to 0 for the focused entry, clears the
' accounted flag on its source document and reloads that source's BOLTRAS=1 view.
Imports Funciones
Imports Informes.clsInformes
Imports Auxiliares.clsAuxiliares
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient

Public Class frmDiario

    'VARIABLES PUBLICAS PARA RECIBIR FILTROS
    Public sSqlFiltraje As String
    Public sInfoFiltro As String
    Public sSoloFiltroReal As String

    ''' <summary>
    ''' False only until the first grid fill; it is passed to CrearColumnasGrid and decides whether
    ''' the saved column layout is loaded, which happens on the first fill alone.
    ''' </summary>
    Dim bSoloPrimera As Boolean

    'Para guardar el contenido de la celda inmediatamente anterior al cambio
    Private sAntiguoValor As String

    'Duplica las comillas simples de un valor que va entre comillas en una sentencia SQL
    Private Function SqlTexto(valor As Object) As String
        ' Concatenating with "" turns Nothing into an empty string so Replace never runs on a
        ' null; for example a'b becomes a''b.
        Return ("" & valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the column spec, lets CrearColumnasGrid create the columns and return the data source
    ''' for the given query, then adds footers, grouping and per-column edit rights; CreaResulset is
    ''' the only caller.
    ''' </summary>
    Private Sub LlenaGridAsientos(sTabla As String, lSql As String)
        Dim tDiseñoGrid As New Funciones.DiseñoGrid

        With tDiseñoGrid
            ' Each row is caption, field name, width and display kind, in that order.
            .sDatosGridView = {{"T", "BOLTRAS", "30", "CheckBox"},
                                {"Asiento", "ASIEN", "90", "Entero"},
                                {"Fecha", "FECHA", "95", "Fecha"},
                                {"Nº Documento", "sDOCUMENTO", "120", "Texto"},
                                {"Concepto", "CONCEPTO", "300", "Texto"},
                                {"Cuenta", "SUBCTA", "90", "Texto"},
                                {"Título", "TITULO", "300", "Texto"},
                                {"Debe", "EURODEBE", "95", "Importe"},
                                {"Haber", "EUROHABER", "95", "Importe"},
                                {"Base Imp.", "BASEEURO", "95", "Importe"},
                                {"% I.V.A.", "IVA", "95", "Porcentaje"},
                                {"% R.E.", "RECEQUIV", "95", "Porcentaje"},
                                {"Serie", "sCLAVE", "60", "Texto"},
                                {"Su Documento", "DOCUMENTO", "120", "Texto"},
                                {"Tipo", "TABLA", "100", "Texto"}}

            grdAsientos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAsientos, grdAsientosView, "Asientos", .sDatosGridView, "Listado de Asientos",
                                                             sTabla, lSql,
                                                             False, bSoloPrimera, False, False, False, Nothing)
            'PARA QUE SALGAN LOS TOTALES EN VEZ POR EL NOMBRE DEL CAMPO A SUMAR
            grdAsientosView.Columns("EURODEBE").Summary.Clear()
            ' The existing summaries are cleared before adding so that repeated reloads do not
            ' stack a second sum item on the same column.
            grdAsientosView.Columns("EUROHABER").Summary.Clear()
            ' Footer sums are formatted as currency with two decimals ("{0:c2}").
            grdAsientosView.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            grdAsientosView.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
            grdAsientosView.OptionsView.ShowFooter = True

            'VAMOS A CREAR EL GRUPO POR ASIEN
            objFunciones.CrearGrupoGRID(grdAsientos, grdAsientosView, "ASIEN", True, 1)

            ' Per-ASIEN group rows show the line count through CONCEPTO and the debit and credit
            ' sums, so an unbalanced entry shows up in its group header.
            objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "CONCEPTO", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
            objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "EURODEBE", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
            objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "EUROHABER", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

            ' Tiene que ser Editable
            grdAsientosView.OptionsBehavior.Editable = True
            ' Permite que las Columnas se puedan Editar
            grdAsientosView.Columns("BOLTRAS").OptionsColumn.AllowEdit = True
            ' Only these columns accept edits, and CellValueChanged handles them by type: SUBCTA
            ' and TITULO as text, the amounts and percentages as numbers, BOLTRAS as a boolean.
            grdAsientosView.Columns("SUBCTA").OptionsColumn.AllowEdit = True
            grdAsientosView.Columns("EURODEBE").OptionsColumn.AllowEdit = True
            grdAsientosView.Columns("EUROHABER").OptionsColumn.AllowEdit = True
            grdAsientosView.Columns("BASEEURO").OptionsColumn.AllowEdit = True
            grdAsientosView.Columns("IVA").OptionsColumn.AllowEdit = True
            grdAsientosView.Columns("RECEQUIV").OptionsColumn.AllowEdit = True
            grdAsientosView.Columns("TITULO").OptionsColumn.AllowEdit = True

            ' TABLA stays in the data source although hidden, because the Delete handler reads it
            ' to choose which source table to reset.
            grdAsientosView.Columns("TABLA").Visible = False
        End With

        ' The saved column positions are restored only on the first fill; later reloads keep the
        ' layout the user currently has.
        If bSoloPrimera = True Then
        Else
            objBuscarGrid.CargaConfiguracionPosicionColGrid(grdAsientos, grdAsientosView)
        End If

        ' Set after the first fill so that later calls skip the layout restore and tell
        ' CrearColumnasGrid this is a reload.
        bSoloPrimera = True

        grdAsientosView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Writes each committed cell edit to XDiario at once, one statement per edit, choosing the
    ''' literal format from the column's CLR type.
    ''' </summary>
    Private Sub grdAsientosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAsientosView.CellValueChanged

        Dim SQLUpdate As String
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                ' TITULO rows are found by the row's current SUBCTA. The other editable text
                ' column is SUBCTA itself, whose row value already holds the new text, so the old
                ' text is used instead: changing 4300 to 4310 yields SET SUBCTA='4310' WHERE
                ' ASIEN=n AND SUBCTA='4300'.
                If e.Column.FieldName = "TITULO" Then
                    SQLUpdate = "UPDATE XDiario SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE ASIEN =" & grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & " AND SUBCTA='" & SqlTexto(grdAsientosView.GetRowCellValue(e.RowHandle, "SUBCTA")) & "'"
                Else
                    SQLUpdate = "UPDATE XDiario SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE ASIEN =" & grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & " AND SUBCTA='" & SqlTexto(sAntiguoValor) & "'"
                End If
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                ' Numeric values go through QuitarNuloN and PuntosXComas and are inserted without
                ' quotes.
                SQLUpdate = "UPDATE XDiario SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE ASIEN =" & grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & " AND SUBCTA='" & SqlTexto(grdAsientosView.GetRowCellValue(e.RowHandle, "SUBCTA")) & "'"
            Case Type.GetType("System.Boolean")
                ' CLng turns True into -1 and False into 0, so a ticked box writes -1.
                SQLUpdate = "UPDATE XDiario SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE ASIEN =" & grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & " AND SUBCTA='" & SqlTexto(grdAsientosView.GetRowCellValue(e.RowHandle, "SUBCTA")) & "'"
        End Select

        ' There is no batching or transaction: each edit is its own round trip.
        objFunciones.ExecuteSql(SQLUpdate)

    End Sub

    'Manejo del Evento CellValueChanging cell edit event
    Private Sub grdAsientosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAsientosView.CellValueChanging

        'GUARDAR EN LA VARIABLE COMPARTIDA EL VALOR DE LA CELDA ANTERIOR AL CAMBIO
        sAntiguoValor = grdAsientosView.GetFocusedDisplayText()

        ' Auto-commit is applied only while the auto filter row is hidden.
        If Not grdAsientosView.OptionsView.ShowAutoFilterRow Then
            Try
                ' Sending Enter commits a lookup choice immediately so CellValueChanged fires. A
                ' column without a ColumnEdit throws here, and the empty Catch lets the method
                ' continue to the type check.
                If grdAsientosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                ' Date and check-box editors are committed the same way, right after the first
                ' change.
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    Private Sub OnGridViewRowCountChanged(ByVal sender As Object, ByVal e As EventArgs)

        ' With no find text all groups collapse; while searching they expand so that the matching
        ' lines are visible.
        If String.IsNullOrEmpty(grdAsientosView.FindFilterText) Then
            grdAsientosView.CollapseAllGroups()
        Else
            grdAsientosView.ExpandAllGroups()
        End If

    End Sub

    ''' <summary>
    ''' Maps Ver to a query in three steps per source: all lines, BOLTRAS=0, then BOLTRAS=1. 1–3
    ''' cover every table, 4–6 FacClientes, 7–9 FacProveedores, 10–12 RemesasCli and 13–15 CajaMovi.
    ''' </summary>
    Private Sub CreaResulset(Ver As Byte)

        Dim sSQL As String

        Select Case Ver
            Case 1
                ' Ordering by ASIEN first keeps the lines of each entry together, so the ASIEN
                ' grouping shows them as one block.
                sSQL = "SELECT * FROM Xdiario ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 2
                sSQL = "SELECT * FROM Xdiario WHERE BOLTRAS=0 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 3
                sSQL = "SELECT * FROM Xdiario WHERE BOLTRAS=1 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 4
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='FacClientes' ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 5
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='FacClientes' AND BOLTRAS=0 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 6
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='FacClientes' AND BOLTRAS=1 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 7
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='FacProveedores' ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 8
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='FacProveedores' AND BOLTRAS=0 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 9
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='FacProveedores' AND BOLTRAS=1 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 10
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='RemesasCli' ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 11
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='RemesasCli' AND BOLTRAS=0 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 12
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='RemesasCli' AND BOLTRAS=1 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 13
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='CajaMovi' ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 14
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='CajaMovi' AND BOLTRAS=0 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
            Case 15
                sSQL = "SELECT * FROM Xdiario WHERE TABLA='CajaMovi' AND BOLTRAS=1 ORDER BY ASIEN,PTAHABER,PTADEBE ASC"
        End Select

        ' Every query reads Xdiario, so the table name passed to the grid never changes.
        LlenaGridAsientos("Xdiario", sSQL)

    End Sub

    Private Sub Traspaso()

    End Sub

    Private Sub frmDiario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' Attaches the find panel and the saved column configuration to the grid under this form's
        ' name.
        objBuscarGrid.InicializaControlBuscar(grdAsientos, grdAsientosView, Me.Name, scBuscar, True)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdAsientosView, False)

    End Sub

    ''' <summary>
    ''' rgOpciones index 0 means all lines, 1 BOLTRAS=1 and 2 BOLTRAS=0; here index 1 calls
    ''' CreaResulset(6), which selects FacClientes lines with BOLTRAS=1.
    ''' </summary>
    Private Sub aceFacturasV_Click(sender As Object, e As EventArgs) Handles aceFacturasV.Click
        Select Case rgOpciones.SelectedIndex
            Case 0
                CreaResulset(4)
            Case 1
                CreaResulset(6)
            Case 2
                CreaResulset(5)
        End Select
    End Sub

    ''' <summary>
    ''' Same index mapping, applied to the FacProveedores queries 7–9.
    ''' </summary>
    Private Sub aceFacturasC_Click(sender As Object, e As EventArgs) Handles aceFacturasC.Click
        Select Case rgOpciones.SelectedIndex
            Case 0
                CreaResulset(7)
            Case 1
                CreaResulset(9)
            Case 2
                CreaResulset(8)
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping, applied to the RemesasCli queries 10–12.
    ''' </summary>
    Private Sub aceRemesas_Click(sender As Object, e As EventArgs) Handles aceRemesas.Click
        Select Case rgOpciones.SelectedIndex
            Case 0
                CreaResulset(10)
            Case 1
                CreaResulset(12)
            Case 2
                CreaResulset(11)
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping, applied to the CajaMovi queries 13–15.
    ''' </summary>
    Private Sub aceCaja_Click(sender As Object, e As EventArgs) Handles aceCaja.Click
        Select Case rgOpciones.SelectedIndex
            Case 0
                CreaResulset(13)
            Case 1
                CreaResulset(15)
            Case 2
                CreaResulset(14)
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping, applied to the queries over every table, 1–3.
    ''' </summary>
    Private Sub aceTodos_Click(sender As Object, e As EventArgs) Handles aceTodos.Click
        Select Case rgOpciones.SelectedIndex
            Case 0
                CreaResulset(1)
            Case 1
                CreaResulset(3)
            Case 2
                CreaResulset(2)
        End Select
    End Sub

    Private Sub grdAsientosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAsientosView.KeyDown

        If e.KeyCode = Keys.Delete Then
            Dim sSQL As String
            Dim iRtn As Integer

            'Primero la pregunta de fuego: Delete or not Delete, ese es el tema
            iRtn = objMsgBoxVoz.Show("¡ATENCION! ¿Está seguro que desea Descontabilizar el Asiento Nº " & grdAsientosView.GetFocusedRowCellValue("ASIEN") & " ?", False, True, False, "", "")
            ' Any return value from the prompt other than 6 cancels without touching the database.
            If iRtn <> 6 Then
                Exit Sub
            End If

            ' The condition matches on ASIEN only, so every line of the entry is reset, not just
            ' the focused row.
            sSQL = "UPDATE XDiario SET BOLTRAS=0 WHERE ASIEN='" & SqlTexto(grdAsientosView.GetFocusedRowCellValue("ASIEN")) & "'"
            objFunciones.ExecuteSql(sSQL)

            ' The focused row's TABLA picks the source table, and sDOCUMENTO is matched against
            ' that table's document number. The BOLTRAS=1 view of the source is then reloaded, so
            ' the reset entry leaves the list. A TABLA value not listed here resets XDiario only,
            ' with no reload.
            Select Case grdAsientosView.GetFocusedRowCellValue("TABLA")
                Case "FacClientes"
                    sSQL = "UPDATE FacClientes SET bolContabilizada=0 WHERE strNumFactura='" & SqlTexto(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                    objFunciones.ExecuteSql(sSQL)

                    CreaResulset(6)

                Case "FacProveedores"
                    sSQL = "UPDATE FacProveedores SET bolContabilizada=0 WHERE strNumFactura='" & SqlTexto(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                    objFunciones.ExecuteSql(sSQL)

                    CreaResulset(9)

                Case "RemesasCli"
                    sSQL = "UPDATE RemesasCli SET bolContabilizada=0 WHERE strNumRemesa='" & SqlTexto(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                    objFunciones.ExecuteSql(sSQL)

                    CreaResulset(12)

                ' RemCliPagare documents also reload the RemesasCli view, because no query in
                ' CreaResulset selects RemCliPagare.
                Case "RemCliPagare"
                    sSQL = "UPDATE RemCliPagare SET bolContabilizada=0 WHERE strNumRemesa='" & SqlTexto(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                    objFunciones.ExecuteSql(sSQL)

                    CreaResulset(12)

                Case "CajaMovi"
                    ' CajaMovi uses a parameterised call, and its flag column is bolContabilizado
                    ' rather than bolContabilizada.
                    EjecutarPar("UPDATE CajaMovi SET bolContabilizado=0 WHERE strNumRecibo=@p0", grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO"))

                    CreaResulset(15)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' The caption always names the action the next click will perform.
    ''' </summary>
    Private Sub chkContraer_CheckedChanged(sender As Object, e As EventArgs) Handles chkContraer.CheckedChanged
        If chkContraer.Checked = True Then
            grdAsientosView.CollapseAllGroups()
            chkContraer.Text = "Desplegar Grupos"
        Else
            grdAsientosView.ExpandAllGroups()
            chkContraer.Text = "Contraer Grupos"
        End If

    End Sub

End Class
