' Almacén de artículos: existencias de cada referencia por almacén, con lo alquilado,
' en reparación y en revisión; las ubicaciones se editan en la rejilla.
Public Class frmAlmacen

    Private Sub frmAlmacen_Load(sender As Object, e As EventArgs) Handles Me.Load
        slueAlmacen.Properties.DataSource = TablaPar("SELECT numCdAlmacen, strNomAlmacen FROM Almacenes ORDER BY numCdAlmacen")
        slueAlmacen.Properties.ValueMember = "numCdAlmacen"
        slueAlmacen.Properties.DisplayMember = "strNomAlmacen"
        Cargar()
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        Cargar()
    End Sub

    Private Sub Cargar()
        ' Cada almacén guarda sus existencias en su tabla (Almacen1, Almacen2...); sin almacén elegido, todas.
        Dim nAlmacen As Integer = CInt(objFunciones.QuitarNuloN(slueAlmacen.EditValue))
        Dim aAlmacenes As IEnumerable(Of Integer) = If(nAlmacen = 0, CType(slueAlmacen.Properties.DataSource, DataTable).AsEnumerable().Select(Function(r) CInt(r("numCdAlmacen"))), {nAlmacen})
        GridAlmacen.DataSource = TablaPar("SELECT a.IdArticulo, r.strDescripcion, a.numIdAlmacen, m.strNomAlmacen, a.numStock, a.numAlquiladasVen, a.numAlquiladasCom, a.nReparaciones, a.numEnRevision, " &
                                          "a.strUbica1, a.strUbica2, a.strUbica3, a.strUbica4 FROM (" & String.Join(" UNION ALL ", aAlmacenes.Select(Function(n) "SELECT " & n & " AS numIdAlmacen, IdArticulo, numStock, numAlquiladasVen, numAlquiladasCom, nReparaciones, numEnRevision, strUbica1, strUbica2, strUbica3, strUbica4 FROM Almacen" & n)) &
                                          ") a LEFT JOIN Articulos r ON r.strReferencia=a.IdArticulo LEFT JOIN Almacenes m ON m.numCdAlmacen=a.numIdAlmacen" & If(chkConStock.Checked, " WHERE a.numStock<>0", "") & " ORDER BY a.IdArticulo, a.numIdAlmacen")
        ColumnasEditables(GridAlmacenView, Function(c) c.StartsWith("strUbica"))
    End Sub

    ' Sólo las ubicaciones se guardan; el resto de columnas es informativo.
    Private Sub GridAlmacenView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridAlmacenView.CellValueChanged
        If Not e.Column.FieldName.StartsWith("strUbica") Then Exit Sub
        EjecutarPar("UPDATE Almacen" & GridAlmacenView.GetRowCellValue(e.RowHandle, "numIdAlmacen") & " SET " & e.Column.FieldName & "=@p0 WHERE IdArticulo=@p1", objFunciones.QuitarNulo(e.Value),
                    GridAlmacenView.GetRowCellValue(e.RowHandle, "IdArticulo"))
    End Sub
End Class
