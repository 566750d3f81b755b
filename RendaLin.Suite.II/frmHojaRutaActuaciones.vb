' Hoja de ruta de las actuaciones de un presupuesto: cada línea del presupuesto lleva sus datos de
' actuación (HojaRutaActuacion: fecha, lugar, horarios, responsables...), que se editan en la rejilla.
Public Class frmHojaRutaActuaciones
    Private ReadOnly aFijas() As String = {"nIdLinea", "strReferencia", "strDescripcion", "numID", "nIdConPreCliente"}

    Private Sub frmHojaRutaActuaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridActuaciones.DataSource = TablaPar("SELECT c.nIdConPreCliente AS nIdLinea, c.strReferencia, c.strDescripcion, h.* FROM ConPreClientes c " &
                                              "LEFT JOIN HojaRutaActuacion h ON h.nIdConPreCliente=c.nIdConPreCliente WHERE c.strNumPresupuesto=@p0 AND c.strReferencia<>'.' ORDER BY c.nIdConPreCliente", txtNumeroDoc.Text)
        ColumnasEditables(GridActuacionesView, Function(c) Not aFijas.Contains(c))
    End Sub

    ' La línea tiene su hoja de actuación al escribir en ella por primera vez.
    Private Sub GridActuacionesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridActuacionesView.CellValueChanged
        If aFijas.Contains(e.Column.FieldName) Then Exit Sub
        Dim r As DataRow = GridActuacionesView.GetDataRow(e.RowHandle)
        If objFunciones.QuitarNuloN(r("numID")) = 0 Then
            r("numID") = objFunciones.ContadorPorMaximo("HojaRutaActuacion", "numID")
            r("nIdConPreCliente") = r("nIdLinea")
            EjecutarPar("INSERT INTO HojaRutaActuacion (numID, nIdConPreCliente, strEvento) VALUES (@p0, @p1, @p2)", r("numID"), r("nIdLinea"), txtEventoPresupuesto.Text)
            If e.Column.FieldName <> "strEvento" AndAlso IsDBNull(r("strEvento")) Then r("strEvento") = txtEventoPresupuesto.Text
        End If
        EjecutarPar("UPDATE HojaRutaActuacion SET " & e.Column.FieldName & "=@p1 WHERE numID=@p0", r("numID"), If(IsDBNull(e.Value), Nothing, e.Value))
    End Sub
End Class
