' Gives several DevExpress grid views their cell look through RowCellStyle handlers and, on a
' button click, builds an editable grid of quotes that lack a gross profit or a confirmation date.
' Every styled cell is made bold, and month columns then get a green or red background with white
' text depending on their value. The representative grid compares each monthly cell against the
' one value held in txtMensualPC. The style handlers share no state and run whenever a cell is
' drawn, so they read values straight from the view by row handle. The button handler describes
' the columns in an array and lets objDesignerGridBand build the grid from a query. It then
' adjusts editors, editing rights and footer sums on the columns that call created.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs for each cell the view draws. Bold is applied to every cell first. Then only a month
    ''' column (numEne to numDic) whose row value, passed through QuitarNuloN, is above zero gets
    ''' green with white text, so zero or negative months keep the default colours. At most one
    ''' branch can match, since each tests a different field name. Example: numMar = 1500 turns
    ''' green, while numMar = 0 stays plain apart from the bold.
    ''' </summary>
    Private Sub grdObjFacSuperView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdObjFacSuperView.RowCellStyle
        e.Appearance.FontStyleDelta = FontStyle.Bold
        ' The value is fetched again from the view by row handle and field name rather than taken
        ' from the event's own cell value, so each branch must name the same field it tests.
        If e.Column.FieldName = "numEne" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numEne")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numFeb" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMar" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numMar")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAbr" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMay" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numMay")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJun" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numJun")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJul" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numJul")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAgo" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numSep" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numSep")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numOct" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numOct")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numNov" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numNov")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numDic" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numDic")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same month rule as grdObjFacSuperView_RowCellStyle, applied to grdObjMBSuperView: bold
    ''' everywhere, green with white text for a month value above zero, and default colours for zero
    ''' or below.
    ''' </summary>
    Private Sub grdObjMBSuperView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdObjMBSuperView.RowCellStyle
        e.Appearance.FontStyleDelta = FontStyle.Bold
        If e.Column.FieldName = "numEne" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numEne")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numFeb" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMar" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numMar")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAbr" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMay" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numMay")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJun" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numJun")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJul" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numJul")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAgo" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numSep" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numSep")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numOct" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numOct")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numNov" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numNov")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numDic" Then
            If modInicio.objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numDic")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Colours the twelve numMargen and twelve numFact columns against the single threshold in
    ''' txtMensualPC.EditValue, which both families share. A value below the threshold and not zero
    ''' goes red. A value at or above it goes green. A value below it that is exactly zero keeps the
    ''' default look. Example with threshold 20: 15 and -3 are red, 20 and 35 are green, and 0 is
    ''' plain. With a threshold of 0 or less, a 0 cell is not below it and turns green.
    ''' </summary>
    Private Sub grdRepresView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdRepresView.RowCellStyle
        e.Appearance.FontStyleDelta = FontStyle.Bold
        ' Field names numMargen1 to numMargen12 are built by appending the counter, so at most one
        ' pass matches the current column, although the loop still runs all twelve times.
        For c = 1 To 12
            If e.Column.FieldName = "numMargen" & CStr(c) Then
                ' The threshold is read from the editor each time a cell is styled, so a new value
                ' in txtMensualPC shows only on cells drawn after the change.
                If modInicio.objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numMargen" & CStr(c))) < txtMensualPC.EditValue Then
                    If modInicio.objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numMargen" & CStr(c))) <> 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

        ' numFact1 to numFact12 follow the same three outcomes and are compared with the same
        ' txtMensualPC value as the margins.
        For c = 1 To 12
            If e.Column.FieldName = "numFact" & CStr(c) Then
                If modInicio.objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numFact" & CStr(c))) < txtMensualPC.EditValue Then
                    If modInicio.objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numFact" & CStr(c))) <> 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads quotes from PreClientes whose numBenefMB equals zero or whose fecFechaConfirmado is
    ''' NULL and shows them in grdPresupuestos. The grid gets a representative lookup and an estado
    ''' editor, four columns open for editing, and currency sums in the footer. If nothing is found,
    ''' the grid and scPresupuestos are hidden and a message is shown.
    ''' </summary>
    Private Sub cmdPreSinMG_Click(sender As Object, e As EventArgs) Handles cmdPreSinMG.Click
        Dim sSelect As String
        Dim objDiseñoGrid As Funciones.DiseñoGrid
        objDiseñoGrid = New Funciones.DiseñoGrid
        ' ReDim with upper bounds 9 and 3 gives ten rows of four entries each: caption, field
        ' name, width as text, and a kind among Texto, Fecha and Importe that is handed to
        ' CrearColumnasGrid.
        ReDim objDiseñoGrid.sDatosGridView(9, 3)
        objDiseñoGrid.sDatosGridView(0, 0) = "Nº Presupuesto" : objDiseñoGrid.sDatosGridView(0, 1) = "strNumPresupuesto" : objDiseñoGrid.sDatosGridView(0, 2) = "125" : objDiseñoGrid.sDatosGridView(0, 3) = "Texto"
        objDiseñoGrid.sDatosGridView(1, 0) = "F. Confirmado" : objDiseñoGrid.sDatosGridView(1, 1) = "fecFechaConfirmado" : objDiseñoGrid.sDatosGridView(1, 2) = "120" : objDiseñoGrid.sDatosGridView(1, 3) = "Fecha"
        objDiseñoGrid.sDatosGridView(2, 0) = "Beneficio" : objDiseñoGrid.sDatosGridView(2, 1) = "numBenefMB" : objDiseñoGrid.sDatosGridView(2, 2) = "90" : objDiseñoGrid.sDatosGridView(2, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(3, 0) = "Estado" : objDiseñoGrid.sDatosGridView(3, 1) = "strEstado" : objDiseñoGrid.sDatosGridView(3, 2) = "125" : objDiseñoGrid.sDatosGridView(3, 3) = "Texto"
        objDiseñoGrid.sDatosGridView(4, 0) = "Base Imponible" : objDiseñoGrid.sDatosGridView(4, 1) = "numTotalImporte" : objDiseñoGrid.sDatosGridView(4, 2) = "120" : objDiseñoGrid.sDatosGridView(4, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(5, 0) = "Fecha" : objDiseñoGrid.sDatosGridView(5, 1) = "fecFecha" : objDiseñoGrid.sDatosGridView(5, 2) = "100" : objDiseñoGrid.sDatosGridView(5, 3) = "Fecha"
        objDiseñoGrid.sDatosGridView(6, 0) = "Fecha Inicio" : objDiseñoGrid.sDatosGridView(6, 1) = "fecFechaSolicitud" : objDiseñoGrid.sDatosGridView(6, 2) = "100" : objDiseñoGrid.sDatosGridView(6, 3) = "Fecha"
        objDiseñoGrid.sDatosGridView(7, 0) = "Fecha Fin" : objDiseñoGrid.sDatosGridView(7, 1) = "fecFechaEntrega" : objDiseñoGrid.sDatosGridView(7, 2) = "100" : objDiseñoGrid.sDatosGridView(7, 3) = "Fecha"
        objDiseñoGrid.sDatosGridView(8, 0) = "Cliente" : objDiseñoGrid.sDatosGridView(8, 1) = "strNomCliente" : objDiseñoGrid.sDatosGridView(8, 2) = "300" : objDiseñoGrid.sDatosGridView(8, 3) = "Texto"
        ' numCdRepresentante is declared here as Texto, but its editor is replaced below by the
        ' lookup built from Representantes.
        objDiseñoGrid.sDatosGridView(9, 0) = "Comercial" : objDiseñoGrid.sDatosGridView(9, 1) = "numCdRepresentante" : objDiseñoGrid.sDatosGridView(9, 2) = "300" : objDiseñoGrid.sDatosGridView(9, 3) = "Texto"

        ' strObserva is selected but has no row in the layout array above. In SQL a NULL
        ' numBenefMB does not satisfy numBenefMB=0, so a quote with a NULL profit and a set
        ' confirmation date is not listed.
        sSelect = "SELECT strEstado, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " _
                & " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante" _
                & " FROM PreClientes WHERE numBenefMB=0 OR fecFechaConfirmado IS NULL ORDER BY strNumPresupuesto"
        ' The value CrearColumnasGrid returns becomes the grid's data source. bPrima1 is passed as
        ' it stands and set to True only afterwards, so this call sees the value it had before the
        ' click.
        grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objDiseñoGrid.sDatosGridView, "Presupustos sin Margen Bruto o Fecha de Confirmación", "PreClientes", sSelect, False, bPrima1, False, False, False, Nothing)
        bPrima1 = True

        sSelect = "SELECT numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, grdPresupuestosView, "numCdRepresentante", "Código", 80, "strNombre", "Representantes", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        ' Columns looked up by field name here and below must already exist in
        ' grdPresupuestosView, which is why these steps come after CrearColumnasGrid and
        ' LlenarSlueEnGrid.
        grdPresupuestosView.Columns("strEstado").ColumnEdit = EstadosRepo()
        bPrima = True

        ' View-level editing is switched on and four columns are explicitly allowed to be edited.
        ' Other columns keep whatever edit setting CrearColumnasGrid gave them.
        grdPresupuestosView.OptionsBehavior.Editable = True
        grdPresupuestosView.Columns("fecFechaConfirmado").OptionsColumn.AllowEdit = True
        grdPresupuestosView.Columns("numBenefMB").OptionsColumn.AllowEdit = True
        grdPresupuestosView.Columns("numCdRepresentante").OptionsColumn.AllowEdit = True
        grdPresupuestosView.Columns("strEstado").OptionsColumn.AllowEdit = True

        grdPresupuestosView.OptionsView.ShowViewCaption = True

        ' Clearing first means repeated clicks leave exactly one Sum item per column instead of
        ' stacking duplicate totals in the footer.
        grdPresupuestosView.Columns("numBenefMB").Summary.Clear()
        grdPresupuestosView.Columns("numTotalImporte").Summary.Clear()

        Dim itemBrutoAno As GridColumnSummaryItem
        ' {0:c2} formats the sum as currency with two decimals in the current culture. For
        ' example, a total of 12345.6 shows as that culture's form of 12,345.60.
        itemBrutoAno = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBenefMB", "{0:c2}")
        grdPresupuestosView.Columns("numBenefMB").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {itemBrutoAno})
        Dim itemObjAn As GridColumnSummaryItem
        itemObjAn = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")
        grdPresupuestosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {itemObjAn})
        grdPresupuestosView.OptionsView.ShowFooter = True

        ' RowCount is read after the data source is set, so it reflects the rows the view shows
        ' for this query. With zero rows, both the grid and scPresupuestos are hidden. Otherwise
        ' both are made visible again, which undoes a hide left by an earlier empty click.
        If grdPresupuestosView.RowCount = 0 Then
            grdPresupuestos.Visible = False
            scPresupuestos.Visible = False
            MsgBox("No se han encontrado Presupuesto sin Beneficio Bruto o sin Fecha de Confirmación")
        Else
            grdPresupuestos.Visible = True
            scPresupuestos.Visible = True
        End If
    End Sub

    ' Objetivos conseguidos y por conseguir: todo en negrita; los meses (numEne a numDic) con valor
    ' mayor que cero van en verde si están conseguidos y en rojo si aún faltan por conseguir.
    Private Sub grdObjConseguidosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdObjFacConseguidosView.RowCellStyle, grdObjMBConseguidosView.RowCellStyle, grdFacFaltaConseguirView.RowCellStyle, grdMBFaltaConseguirView.RowCellStyle
        e.Appearance.FontStyleDelta = FontStyle.Bold
        ' Cells outside the twelve month columns stop here with only the bold applied, since
        ' Array.IndexOf returns -1 for a field name not in the list.
        If Array.IndexOf({"numEne", "numFeb", "numMar", "numAbr", "numMay", "numJun", "numJul", "numAgo", "numSep", "numOct", "numNov", "numDic"}, e.Column.FieldName) < 0 Then Exit Sub
        ' The sender is cast to GridView so one handler can read the current column of the current
        ' row in whichever of the four views raised the event. Values of zero or below keep the
        ' default colours.
        If modInicio.objFunciones.QuitarNuloN(CType(sender, GridView).GetRowCellValue(e.RowHandle, e.Column.FieldName)) > 0 Then
            ' sender is compared by reference with the two FaltaConseguir views, and any other
            ' sender of this handler falls to green. Example: 800 in numJun shows red in
            ' grdFacFaltaConseguirView and green in grdObjMBConseguidosView.
            e.Appearance.BackColor = If(sender Is grdFacFaltaConseguirView OrElse sender Is grdMBFaltaConseguirView, Color.Red, Color.LimeGreen)
            e.Appearance.ForeColor = Color.White
        End If
    End Sub
End Class
