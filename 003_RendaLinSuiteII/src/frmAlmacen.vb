' Almacén de artículos (Almacen1): existencias de cada referencia por almacén, con lo alquilado,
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
        Dim nAlmacen As Double = objFunciones.QuitarNuloN(slueAlmacen.EditValue)
        GridAlmacen.DataSource = TablaPar("SELECT a.IdArticulo, r.strDescripcion, a.numIdAlmacen, m.strNomAlmacen, a.numStock, a.numAlquiladasVen, a.numAlquiladasCom, a.nReparaciones, a.numEnRevision, " &
                                          "a.strUbica1, a.strUbica2, a.strUbica3, a.strUbica4 FROM Almacen1 a LEFT JOIN Articulos r ON r.strReferencia=a.IdArticulo LEFT JOIN Almacenes m ON m.numCdAlmacen=a.numIdAlmacen " &
                                          "WHERE (@p0=0 OR a.numIdAlmacen=@p0)" & If(chkConStock.Checked, " AND a.numStock<>0", "") & " ORDER BY a.IdArticulo, a.numIdAlmacen", nAlmacen)
        ColumnasEditables(GridAlmacenView, Function(c) c.StartsWith("strUbica"))
    End Sub

    ' Sólo las ubicaciones se guardan; el resto de columnas es informativo.
    Private Sub GridAlmacenView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridAlmacenView.CellValueChanged
        If Not e.Column.FieldName.StartsWith("strUbica") Then Exit Sub
        EjecutarPar("UPDATE Almacen1 SET " & e.Column.FieldName & "=@p0 WHERE IdArticulo=@p1 AND numIdAlmacen=@p2", objFunciones.QuitarNulo(e.Value),
                    GridAlmacenView.GetRowCellValue(e.RowHandle, "IdArticulo"), GridAlmacenView.GetRowCellValue(e.RowHandle, "numIdAlmacen"))
    End Sub
End Class
