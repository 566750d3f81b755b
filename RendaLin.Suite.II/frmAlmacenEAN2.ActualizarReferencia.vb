' Recalculates the stock counters of one reference in the warehouse table named by sTablaAlma and
' in its Articulos_Ean barcode rows, and handles several buttons and lookups of the form.
' ActualizarRef follows the same steps as the whole-warehouse recalculation, but filters every
' query by the reference and by the warehouse chosen in slueAlmacen. It zeroes the counters, adds
' stock back from the barcodes, adds rentals and revisions from load orders, then pending agenda
' quantities and open repairs, and finally derives the available units. The order matters because
' the last subtraction reads the counters that the earlier steps rebuild.
Imports DevExpress.Data
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Touches only the sTablaAlma row whose IdArticulo equals strRef and the Articulos_Ean rows of
    ''' that reference in the slueAlmacen warehouse, so sTablaAlma must name that same warehouse's
    ''' table.
    ''' </summary>
    Public Sub ActualizarRef(strRef As String)
        Dim sSql As String, rrData As DataTable, rrAg As DataRow
        ' Doubling single quotes lets the reference sit inside the SQL string literals built
        ' below.
        strRef = Replace(strRef, "'", "''")
        'Recalculo por IdArticulo
        sSql = "UPDATE " & sTablaAlma & " SET numStock=0, numAlquiladasVen=0, nDisponibleEans=0, nAgendaPend=0, nReparaciones=0, numEnRevision=0 WHERE IdArticulo='" & strRef & "'"
        ' Zeroing comes first because every later step adds onto these counters; without it each
        ' recalculation would pile on top of the previous totals.
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE Articulos_Ean SET nAgendaPend=0, nReparaciones=0 WHERE numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "'"
        objFunciones.ExecuteSql(sSql)
        ' Rows are grouped by stored numStock and the confirm-quantity flag, so nEans counts the
        ' barcodes sharing each combination of those values.
        sSql = "SELECT DISTINCT strReferencia, COUNT(strEan) AS nEans, numStock, bolConfirCantLaser FROM Articulos_Ean " &
               "WHERE numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "' GROUP BY strReferencia, numStock, bolConfirCantLaser "
        rrData = objFunciones.LlenarDataTable(sSql)
        If rrData.Rows.Count > 0 Then
            rrAg = rrData.Rows(0)
            Dim bolConfirCantLaser As Boolean = rrAg("bolConfirCantLaser")
            For Each rrAg In rrData.Rows
                ' Ordinary barcodes count one unit each; for example, 3 barcode rows add 3 to
                ' numStock.
                If rrAg("bolConfirCantLaser") = 0 Then
                    sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(rrAg("nEans"), False) & ") WHERE IdArticulo='" & TextoSql(rrAg("strReferencia")) & "'"
                    ' The barcode rows' flag and numStock are cleared here and only set back to 1
                    ' by the last statement of the method.
                    objFunciones.ExecuteSql("UPDATE Articulos_Ean SET bolConfirCantLaser=0, numStock=0 WHERE strReferencia='" & TextoSql(rrAg("strReferencia")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue)
                Else
                    ' Confirm-quantity references keep their real quantity in the barcode row's
                    ' numStock, so a row holding 12 adds 12 rather than 1.
                    sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(rrAg("numStock"), False) & ") WHERE IdArticulo='" & TextoSql(rrAg("strReferencia")) & "'"
                End If
                objFunciones.ExecuteSql(sSql)
            Next
        End If
        sSql = "SELECT  DISTINCT strReferencia, SUM(numSalidas) AS nAlq, SUM(numEnRevision) AS nRev FROM OrdenesCargaEAN " &
               " WHERE numSalidas>0 AND numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "' GROUP BY strReferencia ORDER BY strReferencia"
        rrData = objFunciones.LlenarDataTable(sSql)
        If rrData.Rows.Count > 0 Then
            rrAg = rrData.Rows(0)
            For Each rrAg In rrData.Rows
                ' numAlquiladasVen is overwritten with the summed outgoing units, while
                ' numEnRevision is added onto the value zeroed at the start.
                sSql = "UPDATE " & sTablaAlma & " SET numAlquiladasVen=" & objFunciones.PuntosXComas(rrAg("nAlq"), False) & ", numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(rrAg("nRev"), False) & ") WHERE IdArticulo='" & TextoSql(rrAg("strReferencia")) & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If
        sSql = "SELECT AgendaPendienteDev.strReferencia, AgendaPendienteDev.strEan, AgendaPendienteDev.strDescripcion, AgendaPendienteDev.numCantidad FROM AgendaPendienteDev " &
               "INNER JOIN Articulos_Ean ON AgendaPendienteDev.strEan = Articulos_Ean.strEan WHERE Articulos_Ean.numCdAlmacen=" & slueAlmacen.EditValue & " AND Articulos_Ean.strReferencia='" & strRef & "'"
        Dim rrAgEan As DataRow
        rrData = objFunciones.LlenarDataTable(sSql)
        If rrData.Rows.Count > 0 Then
            For Each rrAgEan In rrData.Rows
                ' Each pending agenda quantity is added both to the matching barcode row and to
                ' the reference's warehouse total.
                sSql = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend+(" & rrAgEan("numCantidad") & ") WHERE strReferencia='" & TextoSql(rrAgEan("strReferencia")) & "' AND strEan='" & TextoSql(rrAgEan("strEan")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                objFunciones.ExecuteSql(sSql)
                sSql = "UPDATE " & sTablaAlma & " SET nAgendaPend=nAgendaPend+(" & rrAgEan("numCantidad") & ") WHERE IdArticulo='" & TextoSql(rrAgEan("strReferencia")) & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If
        sSql = "SELECT * FROM OrdenReparacion WHERE strEstado<>'Realizado' AND numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "'"
        rrData = objFunciones.LlenarDataTable(sSql)
        If rrData.Rows.Count > 0 Then

            For Each rrAgEan In rrData.Rows
                ' Only open repair orders (state other than 'Realizado') that name a barcode are
                ' counted, one unit per order.
                If Not IsDBNull(rrAgEan("strEan")) Then
                    sSql = "UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & TextoSql(rrAgEan("strReferencia")) & "' AND strEan='" & TextoSql(rrAgEan("strEan")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                    objFunciones.ExecuteSql(sSql)
                    sSql = "UPDATE " & sTablaAlma & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & TextoSql(rrAgEan("strReferencia")) & "' AND numIdAlmacen=" & slueAlmacen.EditValue
                    objFunciones.ExecuteSql(sSql)
                End If
            Next
        End If
        sSql = "SELECT " & sTablaAlma & ".IdArticulo FROM " & sTablaAlma & " " &
               "INNER JOIN Articulos ON " & sTablaAlma & ".IdArticulo = Articulos.strReferencia WHERE Articulos.bolCompraVenta = 0 AND IdArticulo='" & strRef & "'"
        rrData = objFunciones.LlenarDataTable(sSql)
        If rrData.Rows.Count > 0 Then
            rrAg = rrData.Rows(0)
            For Each rrAg In rrData.Rows
                ' Applies only to articles whose bolCompraVenta is 0; for example, stock 10,
                ' rented 3, in repair 1, agenda 2 and in revision 0 leaves 4 available.
                sSql = "UPDATE " & sTablaAlma & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & TextoSql(rrAg("IdArticulo")) & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If
        ' Runs last so that the barcode rows zeroed in the stock step end up counting one unit
        ' each again.
        sSql = "UPDATE Articulos_Ean SET numStock = 1 WHERE bolConfirCantLaser = 0 AND numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "'"
        objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Rebuilds every counter of the warehouse, then reloads the reference grid in its normal (not
    ''' purchase-sale) mode, with the wait form shown throughout.
    ''' </summary>
    Private Sub aceRecalcular_Click(sender As Object, e As EventArgs) Handles aceRecalcular.Click
        AbrirFrmEspere()
        lblInfoRecalcular.Visible = False
        Actualizar()
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Picking an event hides the image panel and reloads the reference grid.
    ''' </summary>
    Private Sub slueEvento_CloseUp(sender As Object, e As CloseUpEventArgs) Handles slueEvento.CloseUp
        AbrirFrmEspere()
        picImage.Visible = False
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    Private Sub cmdActuListadoCB_Click(sender As Object, e As EventArgs) Handles cmdActuListadoCB.Click
        CargarListadoEan()
    End Sub

    Private Sub aceCrear_Click(sender As Object, e As EventArgs) Handles aceCrear.Click
        ' Collapsing the accordion and pumping messages lets the form repaint before the work that
        ' follows.
        AccordionControl1.OptionsMinimizing.State = AccordionControlState.Minimized
        Application.DoEvents()
    End Sub

    Private Sub aceImprimir_Click(sender As Object, e As EventArgs) Handles aceImprimir.Click
        AccordionControl1.OptionsMinimizing.State = AccordionControlState.Minimized
        Application.DoEvents()
    End Sub

End Class
