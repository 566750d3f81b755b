' Draws monthly purchase and sales bar charts in ChartControl1 from SQL sums grouped by month.
' Both public entry points only choose the queries and series captions and hand them to Graficar.
' Graficar runs each query once per year through Consultar and adds one 12-point series per query
' and year. Consultar binds the code to @codigo and the year to @anio on the shared Conexion.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts

' Gráfico mensual de compras y ventas: de un cliente o proveedor (ComprasVentas) o de una
' referencia (ComprasVentasRef). Una serie por año, de nAño hacia atrás nAños años.
Public Class ctlGraficoRef

    ' sCliPro "Cliente" grafica sus facturas de venta; cualquier otro valor, las de compra del proveedor.
    Public Sub ComprasVentas(ByVal nCodigo As Long, ByVal nAño As Integer, ByVal sCliPro As String, ByVal nAños As Integer)
        Dim sSql As String
        If sCliPro = "Cliente" Then
            sSql = "SELECT DATEPART(mm, fecFecha) AS Mes, SUM(numTotalImporte) AS Suma FROM FacClientes WHERE numCdCliente=@codigo AND YEAR(fecFecha)=@anio GROUP BY DATEPART(mm, fecFecha)"
        Else
            sSql = "SELECT DATEPART(mm, fecFecha) AS Mes, SUM(numTotalImporte) AS Suma FROM FacProveedores WHERE numCdProvedor=@codigo AND YEAR(fecFecha)=@anio GROUP BY DATEPART(mm, fecFecha)"
        End If
        Graficar(nAño, nAños, New String() {If(sCliPro = "Cliente", "Ventas", "Compras")}, New String() {sSql}, nCodigo)
    End Sub

    ' Ventas de la referencia en facturas de clientes y, con bCompras, también sus compras.
    Public Sub ComprasVentasRef(ByVal sRef As String, ByVal nAño As Integer, ByVal bCompras As Boolean, ByVal nAños As Integer)
        ' Sums line amounts from the detail table joined to the invoice header by invoice number,
        ' so only lines carrying the reference count, while the year filter uses the header date.
        Const sVentas As String = "SELECT DATEPART(mm, F.fecFecha) AS Mes, SUM(C.numImporte) AS Suma FROM FacClientes F INNER JOIN ConFacClientes C ON F.strNumFactura = C.strNumFactura WHERE C.strReferencia=@codigo AND YEAR(F.fecFecha)=@anio GROUP BY DATEPART(mm, F.fecFecha)"
        Const sCompras As String = "SELECT DATEPART(mm, F.fecFecha) AS Mes, SUM(C.numImporte) AS Suma FROM FacProveedores F INNER JOIN ConFacProveedores C ON F.strNumFactura = C.strNumFactura WHERE C.strReferencia=@codigo AND YEAR(F.fecFecha)=@anio GROUP BY DATEPART(mm, F.fecFecha)"
        If bCompras Then
            Graficar(nAño, nAños, New String() {"Ventas", "Compras"}, New String() {sVentas, sCompras}, sRef)
        Else
            Graficar(nAño, nAños, New String() {"Ventas"}, New String() {sVentas}, sRef)
        End If
    End Sub

    Private Sub Graficar(ByVal nAño As Integer, ByVal nAños As Integer, ByVal aNombres() As String, ByVal aSql() As String, ByVal vCodigo As Object)
        Dim aMeses() As String = {"Ene", "Feb", "Mar", "Abr", "May", "Jun", "Jul", "Ago", "Sep", "Oct", "Nov", "Dic"}
        Dim nTotal As Decimal
        ChartControl1.Series.Clear()
        ' Years run oldest first, and nAños below 1 is treated as 1. For example, nAño = Y and
        ' nAños = 3 plot Y-2, Y-1 and Y; with two queries that gives six series, each year's
        ' Ventas before its Compras.
        For nA As Integer = nAño - Math.Max(nAños, 1) + 1 To nAño
            For i As Integer = 0 To aSql.Length - 1
                ' Twelve month slots are indexed 1 to 12 by the DATEPART month, and slot 0 is
                ' unused. Months with no invoices stay at zero, so every series has 12 points.
                Dim aImportes(12) As Decimal
                For Each dr As DataRow In Consultar(aSql(i), vCodigo, nA).Rows
                    aImportes(CInt(dr("Mes"))) = objFunciones.RedondearDec(dr("Suma"), 2)
                Next
                Dim serie As New Series(aNombres(i) & " " & nA, ViewType.Bar)
                For m As Integer = 1 To 12
                    serie.Points.Add(New SeriesPoint(aMeses(m - 1), aImportes(m)))
                    ' Only the first query feeds the total, so the title shows the sum of
                    ' aNombres(0) across all plotted years. With a reference and bCompras,
                    ' purchases are charted but not totalled.
                    If i = 0 Then nTotal += aImportes(m)
                Next
                ChartControl1.Series.Add(serie)
            Next
        Next
        ChartControl1.Titles(0).Text = aNombres(0).ToUpper & ": " & FormatNumber(nTotal, 2) & " €"
    End Sub

    Private Function Consultar(ByVal sSql As String, ByVal vCodigo As Object, ByVal nAño As Integer) As DataTable
        Dim dt As New DataTable
        Using cmd As New SqlCommand(sSql, Conexion)
            ' A Nothing code is sent as DBNull. Fill opens the connection itself when it is closed
            ' and closes it again afterwards.
            cmd.Parameters.AddWithValue("@codigo", If(vCodigo, DBNull.Value))
            cmd.Parameters.AddWithValue("@anio", nAño)
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

End Class
