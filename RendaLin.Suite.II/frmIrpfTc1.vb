' IRPF y TC1 de los operarios de un evento (CRM_GastosEvento con operario): se teclean el número de
' nómina y los importes de IRPF y TC1, y se recalculan su suma y el total de la nómina.
Public Class frmIrpfTc1
    Public nIdEvento As Long

    Private Sub frmIrpfTc1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cargar()
    End Sub

    Private Sub Cargar()
        ' The focused row handle is saved before rebinding, so after a reload from an edit the
        ' cursor goes back to the same position.
        Dim nFila As Integer = GridNominasView.FocusedRowHandle
        Dim dt As DataTable = TablaPar("SELECT g.numID, g.numCdOperario, o.strNombre + ' ' + o.strApellidos AS strOperario, g.fDiaEvento, g.strCategoria, g.strNumNomina, g.numGastos, " &
                                       "g.numImporteIRPF, g.numImporteTC1, g.numTotIrpfTc1, g.numTotalNomina FROM CRM_GastosEvento g LEFT JOIN Operarios o ON o.numCodigo=g.numCdOperario " &
                                       "WHERE g.numIdEvento=@p0 AND g.numCdOperario<>0 ORDER BY g.fDiaEvento, g.numCdOperario", nIdEvento)
        GridNominas.DataSource = dt
        ' Only the payroll number, IRPF and TC1 can be edited. Both totals are written by the
        ' update in CellValueChanged.
        ColumnasEditables(GridNominasView, Function(c) c = "strNumNomina" OrElse c = "numImporteIRPF" OrElse c = "numImporteTC1")
        If nFila >= 0 Then GridNominasView.FocusedRowHandle = nFila
        lblTotal.Text = "IRPF + TC1: " & Format(dt.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r("numTotIrpfTc1"))), "#,##0.00") &
                        "   Total Nóminas: " & Format(dt.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r("numTotalNomina"))), "#,##0.00")
    End Sub

    Private Sub GridNominasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridNominasView.CellValueChanged
        Dim nId As Object = GridNominasView.GetRowCellValue(e.RowHandle, "numID")
        ' The payroll number is saved as text, and the handler returns before the recalculation
        ' because it does not affect either total.
        If e.Column.FieldName = "strNumNomina" Then
            EjecutarPar("UPDATE CRM_GastosEvento SET strNumNomina=@p1 WHERE numID=@p0", nId, objFunciones.QuitarNulo(e.Value))
            Exit Sub
        End If
        ' Only IRPF or TC1 can reach this point, so FieldName names one of those two columns.
        EjecutarPar("UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=@p1 WHERE numID=@p0", nId, objFunciones.QuitarNuloN(e.Value))
        ' NULL counts as zero. For example, IRPF 120, TC1 80 and expenses 50 give numTotIrpfTc1
        ' 200 and numTotalNomina 250.
        EjecutarPar("UPDATE CRM_GastosEvento SET numTotIrpfTc1=ISNULL(numImporteIRPF,0)+ISNULL(numImporteTC1,0), numTotalNomina=ISNULL(numImporteIRPF,0)+ISNULL(numImporteTC1,0)+ISNULL(numGastos,0) WHERE numID=@p0", nId)
        ' The reload is queued with BeginInvoke so the grid is not rebound inside its own
        ' CellValueChanged event.
        BeginInvoke(New MethodInvoker(AddressOf Cargar))
    End Sub
End Class
