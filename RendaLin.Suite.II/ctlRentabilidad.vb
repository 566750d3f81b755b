' Draws bar charts on a DevExpress ChartControl, either from invoice data queried month by month
' or from values copied out of a grid view or passed in as arguments. The four query-driven
' methods share one pattern: read the earliest and latest invoice date for the chosen reference,
' client, supplier, representative or carrier, then query each year in that span grouped by month,
' put the monthly sums into an array indexed by month, and add twelve points per year. Months
' without invoices still get a point. Every public method clears the chart's series and adds one
' fresh series, so the method called last owns the chart. All of them write Titles(0), so the
' chart must already have at least one title. Fields keep the last reference, code and selector
' text passed in.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid

Public Class ctlRentabilidad
    Private sReferencia As String = "" 'Le pasamos la referencia que deseamos analizar
    ''' <summary>
    ''' Also serves as the counter of the year loops in the query methods, since they declare no
    ''' local of that name, so after a loop finishes it holds the last charted year plus one.
    ''' </summary>
    Private nAño As Integer = 0
    Private nCdCliente As Long = 0
    Private nCdProve As Long = 0
    ''' <summary>
    ''' Holds the "Cliente" or other selector from ComprasVentas, but the representative and carrier
    ''' methods store a name here instead.
    ''' </summary>
    Private strCliPro As String = ""
    ''' <summary>
    ''' Last code charted by ComprasVentas, VentasRepresentante or VentasTransportista.
    ''' </summary>
    Private nCdCodigo As Long = 0

    ''' <summary>
    ''' Charts monthly sales of one reference by summing invoice line amounts
    ''' (ConFacClientes.numImporte), placed by the date on their invoice header, across every year
    ''' from the first to the last invoice that contains the reference.
    ''' </summary>
    Public Sub VentasRef(ByVal sRef As String)
        Dim strSql As String
        Dim nImpAño As Decimal
        Dim aMeses() As String
        Dim nAñoMin As Long, nAñoMax As Long
        Dim dt As DataTable
        Dim dr As DataRow
        Dim seriesView As ViewType

        ' Clearing first removes earlier points from any method before the new series is added as
        ' Series(0), which all later lines address.
        ChartControl1.Series.Clear()

        seriesView = ViewType.Bar
        Dim ventas As Series = New Series("Ventas", seriesView)
        ChartControl1.Series.Add(ventas)

        Me.sReferencia = sRef
        ' Quotes are doubled so a reference containing an apostrophe stays inside the string
        ' literal. An aggregate without GROUP BY returns one row even when nothing matches, with
        ' null MIN and MAX, and the next check relies on that.
        strSql = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura WHERE ConFacClientes.strReferencia = '" & Replace(sRef, "'", "''") & "'"

        dt = objFunciones.LlenarDataTable(strSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' No invoice line has this reference, so the chart is left with no series and an empty
            ' title.
            If IsDBNull(dr("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            End If
            ' Only the years matter; e.g. a first invoice in March 2019 and a last one in June
            ' 2021 give a loop over 2019, 2020 and 2021.
            nAñoMin = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMin"))))
            nAñoMax = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMax"))))
        End If
        ' Years inside the span with no matching invoices still produce twelve points, and nImpAño
        ' is never reset here, so it totals every year charted.
        For nAño = nAñoMin To nAñoMax
            ' Groups by year and month so each row carries one month's sum; the date bounds are
            ' written as day/month/year text literals.
            strSql = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(dbo.ConFacClientes.numImporte) AS Suma, ConFacClientes.strReferencia " _
             & "FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " _
             & "WHERE FacClientes.fecFecha>='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND ConFacClientes.strReferencia = '" & Replace(sRef, "'", "''") & "' GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha), ConFacClientes.strReferencia ORDER BY Año, Mes"

            dt = objFunciones.LlenarDataTable(strSql)

            ' ReDim gives a fresh array with indexes 0 to 12 for each year; slot 0 stays empty so
            ' the month number from SQL can be used directly as the index.
            ReDim aMeses(12)
            For Each dr In dt.Rows
                ' For example a row with Mes 3 and Suma 1500.5 fills aMeses(3); months absent from
                ' the result keep their empty slot.
                aMeses(dr("Mes")) = dr("Suma")
            Next dr
            ' Adds exactly twelve points per year in calendar order, labelled like "(Ene) 2020",
            ' so three years give 36 bars.
            For i = 1 To 12
                aMeses(i) = objFunciones.RedondearDec(aMeses(i), 2)
                Select Case i
                    Case 1
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Ene) " & nAño, aMeses(i)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Feb) " & nAño, aMeses(i)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Mar) " & nAño, aMeses(i)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Abr) " & nAño, aMeses(i)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(May) " & nAño, aMeses(i)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Jun) " & nAño, aMeses(i)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Jul) " & nAño, aMeses(i)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Ago) " & nAño, aMeses(i)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Sep) " & nAño, aMeses(i)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Oct) " & nAño, aMeses(i)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Nov) " & nAño, aMeses(i)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Dic) " & nAño, aMeses(i)))
                End Select
                ' Running total across months and years; e.g. 1000 in 2019 and 500 in 2020 leave
                ' 1500 for the title.
                nImpAño = objFunciones.RedondearDec(nImpAño + aMeses(i), 2)
            Next i
        Next nAño
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Facturación"
        ChartControl1.Series(0).LegendText = ""
        ' Replaces the title set two lines above with the grand total formatted to two decimals,
        ' using the current culture's separators.
        ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImpAño, 2) & " €"
        ' An empty reference blanks the title while the points already added remain.
        If sRef = "" Then ChartControl1.Titles(0).Text = ""
        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Charts monthly invoice totals (numTotalImporte from the invoice header) for one client when
    ''' sCliPro is exactly "Cliente", and for one supplier with any other value, over the years
    ''' between that party's first and last invoice.
    ''' </summary>
    Public Sub ComprasVentas(ByVal nCodigo As Long, ByVal sCliPro As String)
        Dim ventas As Series = New Series("Ventas", ViewType.Bar)
        Dim strSql As String
        Dim nImpAño As Decimal
        Dim aMeses() As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nAñoMin As Long, nAñoMax As Long

        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(ventas)
        Me.strCliPro = sCliPro
        Me.nCdCodigo = nCodigo
        If sCliPro = "Cliente" Then
            ' Same one-row aggregate as in VentasRef; the code is a number and is concatenated
            ' without quotes.
            strSql = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax FROM FacClientes WHERE FacClientes.numCdCliente=" & nCodigo
        Else
            strSql = "SELECT MIN(FacProveedores.fecFecha) AS AñoMin, MAX(FacProveedores.fecFecha) AS AñoMax FROM FacProveedores WHERE FacProveedores.numCdProvedor=" & nCodigo
        End If
        dt = objFunciones.LlenarDataTable(strSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            If IsDBNull(dr("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            End If
            ' If either value is not a date, its bound keeps its initial 0.
            If IsDate(dr("AñoMin")) Then nAñoMin = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMin"))))
            If IsDate(dr("AñoMax")) Then nAñoMax = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMax"))))
        End If
        For nAño = nAñoMin To nAñoMax
            If sCliPro = "Cliente" Then
                ' The inner join to Clientes keeps only invoices whose client row exists; sums
                ' come from header totals, so each invoice counts once.
                strSql = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(FacClientes.numTotalImporte) As Suma " _
                     & "FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " _
                     & "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND (FacClientes.numCdCliente = " & nCodigo & ") GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"
            Else
                ' Supplier branch joins FacProveedores.numCdProvedor to
                ' Proveedores.numCdProveedor, spelled as each table names its column.
                strSql = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, SUM(FacProveedores.numTotalImporte) As Suma " _
                     & "FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " _
                     & "WHERE FacProveedores.fecFecha >='01/01/" & nAño & "' AND FacProveedores.fecFecha <='31/12/" & nAño & "' AND (FacProveedores.numCdProvedor = " & nCodigo & ") GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha) ORDER BY Año, Mes"
            End If
            dt = objFunciones.LlenarDataTable(strSql)
            ReDim aMeses(12)
            For Each dr In dt.Rows
                aMeses(dr("Mes")) = dr("Suma")
            Next dr
            For i = 1 To 12
                aMeses(i) = objFunciones.RedondearDec(aMeses(i), 2)
                Select Case i
                    Case 1
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Ene) " & nAño, aMeses(i)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Feb) " & nAño, aMeses(i)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Mar) " & nAño, aMeses(i)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Abr) " & nAño, aMeses(i)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(May) " & nAño, aMeses(i)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Jun) " & nAño, aMeses(i)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Jul) " & nAño, aMeses(i)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Ago) " & nAño, aMeses(i)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Sep) " & nAño, aMeses(i)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Oct) " & nAño, aMeses(i)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Nov) " & nAño, aMeses(i)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("(Dic) " & nAño, aMeses(i)))
                End Select
                nImpAño = objFunciones.RedondearDec(nImpAño + aMeses(i), 2)
            Next i
            ' Crosshair, labels, title and animation are applied inside the year loop, so they run
            ' once per year and the title ends showing the total over all years.
            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ' Value labels are drawn on every bar here, which VentasRef does not do.
            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Dim sNombre As String
            If sCliPro = "Cliente" Then
                sNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCodigo)
            Else
                sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", nCodigo)
            End If
            ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImpAño, 2) & " €"
            ChartControl1.Series(0).LegendText = ""
            ChartControl1.Animate()
        Next nAño
    End Sub

    ''' <summary>
    ''' Charts monthly sales for one representative by summing the line amounts of invoices whose
    ''' header carries that representative code, over the years between that representative's first
    ''' and last invoice.
    ''' </summary>
    Public Sub VentasRepresentante(ByVal nCodigo As Long, ByVal sNombre As String)
        Dim ventas As Series = New Series("Ventas", ViewType.Bar)
        Dim strSql As String
        Dim nImpAño As Decimal
        Dim aMeses() As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nAñoMin As Long, nAñoMax As Long

        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(ventas)
        Me.strCliPro = sNombre
        Me.nCdCodigo = nCodigo
        ' The span of years comes from invoice headers only, so it can include years whose
        ' invoices have no lines.
        strSql = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax FROM FacClientes WHERE FacClientes.numCdRepresentante=" & nCodigo
        dt = objFunciones.LlenarDataTable(strSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            If IsDBNull(dr("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            End If
            ' A non-date minimum ends the method with the empty series already added and the
            ' previous title still showing.
            If IsDate(dr("AñoMin")) Then
                nAñoMin = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMin"))))
            Else
                Exit Sub
            End If

            nAñoMax = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMax"))))
        End If
        For nAño = nAñoMin To nAñoMax
            ' The join repeats each header once per line, and the sum is over line amounts, so an
            ' invoice with lines of 100 and 50 adds 150 to its month.
            strSql = "SELECT  YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, " _
                 & "SUM(ConFacClientes.numImporte) AS Suma " _
                 & "FROM FacClientes INNER JOIN                       " _
                 & "ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " _
                 & "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND (FacClientes.numCdRepresentante = " & nCodigo & ") GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"
            dt = objFunciones.LlenarDataTable(strSql)
            ReDim aMeses(12)
            For Each dr In dt.Rows
                aMeses(dr("Mes")) = dr("Suma")
            Next dr

            For i = 1 To 12
                aMeses(i) = objFunciones.RedondearDec(aMeses(i), 2)
                Select Case i
                    Case 1
                        ' Labels here have no parentheses or space, e.g. "Ene2020".
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Ene" & nAño, aMeses(i)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Feb" & nAño, aMeses(i)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Mar" & nAño, aMeses(i)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Abr" & nAño, aMeses(i)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("May" & nAño, aMeses(i)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Jun" & nAño, aMeses(i)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Jul" & nAño, aMeses(i)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Ago" & nAño, aMeses(i)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Sep" & nAño, aMeses(i)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Oct" & nAño, aMeses(i)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Nov" & nAño, aMeses(i)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Dic" & nAño, aMeses(i)))
                End Select
                nImpAño = objFunciones.RedondearDec(nImpAño + aMeses(i), 2)
            Next i
            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            ' Set inside the year loop; the last pass shows the total over all years.
            ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImpAño, 2) & " €"
            ChartControl1.Animate()
        Next nAño
    End Sub

    ''' <summary>
    ''' Charts monthly carriage charges (numPortes) billed on invoices assigned to one carrier,
    ''' across the years between that carrier's first and last invoice.
    ''' </summary>
    Public Sub VentasTransportista(ByVal nCodigo As Long, ByVal sNombre As String)
        ' The series is named "Portes" rather than "Ventas", but it is still the only series,
        ' Series(0).
        Dim ventas As Series = New Series("Portes", ViewType.Bar)
        Dim strSql As String
        Dim nImpAño As Decimal
        Dim aMeses() As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nAñoMin As Long, nAñoMax As Long

        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(ventas)
        Me.strCliPro = sNombre
        Me.nCdCodigo = nCodigo
        strSql = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax FROM FacClientes WHERE FacClientes.numCdTransportista=" & nCodigo
        dt = objFunciones.LlenarDataTable(strSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            If IsDBNull(dr("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            End If
            If IsDate(dr("AñoMin")) Then
                nAñoMin = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMin"))))
            Else
                Exit Sub
            End If

            nAñoMax = objFunciones.QuitarNuloN(Year(CDate(dr("AñoMax"))))
        End If
        For nAño = nAñoMin To nAñoMax
            ' EXISTS keeps only invoices that have at least one line without repeating the header
            ' per line; a join would multiply the charge, e.g. 20 on an invoice with three lines
            ' would sum as 60 instead of 20.
            strSql = "SELECT  YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, " _
                  & "SUM(FacClientes.numPortes) AS Suma " _
                  & "FROM FacClientes WHERE EXISTS (SELECT * FROM ConFacClientes WHERE FacClientes.strNumFactura = ConFacClientes.strNumFactura) " _
                  & "AND FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND (FacClientes.numCdTransportista = " & nCodigo & ") GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"
            dt = objFunciones.LlenarDataTable(strSql)
            ReDim aMeses(12)
            For Each dr In dt.Rows
                aMeses(dr("Mes")) = dr("Suma")
            Next dr

            For i = 1 To 12
                aMeses(i) = objFunciones.RedondearDec(aMeses(i), 2)
                Select Case i
                    Case 1
                        ' Same label format as VentasRepresentante, e.g. "Ene2020".
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Ene" & nAño, aMeses(i)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Feb" & nAño, aMeses(i)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Mar" & nAño, aMeses(i)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Abr" & nAño, aMeses(i)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("May" & nAño, aMeses(i)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Jun" & nAño, aMeses(i)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Jul" & nAño, aMeses(i)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Ago" & nAño, aMeses(i)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Sep" & nAño, aMeses(i)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Oct" & nAño, aMeses(i)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Nov" & nAño, aMeses(i)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New SeriesPoint("Dic" & nAño, aMeses(i)))
                End Select
                nImpAño = objFunciones.RedondearDec(nImpAño + aMeses(i), 2)
            Next i
            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            ' Set inside the year loop, so the last pass shows the total across all years.
            ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImpAño, 2) & " €"
            ChartControl1.Animate()

        Next nAño
    End Sub

    Private Sub ChartControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the rows of a banded grid view into bars, one point per row handle from 0 to RowCount
    ''' - 1. The argument joins strTipoMov and fecFecha with a space, and the value is numCantidad.
    ''' Nothing is queried, so the chart reflects whatever rows the view holds when this is called.
    ''' </summary>
    Public Sub EvolucionRef(objBandedView As BandedGridView)
        Dim ventas As Series = New Series("Evolución", ViewType.Bar)
        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(ventas)
        For i As Integer = 0 To objBandedView.RowCount - 1
            ChartControl1.Series(0).Points.Add(New SeriesPoint(objBandedView.GetRowCellValue(i, "strTipoMov") & " " & objBandedView.GetRowCellValue(i, "fecFecha"), objBandedView.GetRowCellValue(i, "numCantidad")))
        Next
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Evolución Referencia"
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Same grid-to-chart copy as EvolucionRef, labelling each bar with the client code and name
    ''' and using nTotal as its height.
    ''' </summary>
    Public Sub EstadisticaClieNuevos(objBandedView As BandedGridView)
        Dim ventas As Series = New Series("Estadística", ViewType.Bar)
        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(ventas)
        For i As Integer = 0 To objBandedView.RowCount - 1
            ChartControl1.Series(0).Points.Add(New SeriesPoint(objBandedView.GetRowCellValue(i, "numCdCliente") & " " & objBandedView.GetRowCellValue(i, "strNombre"), objBandedView.GetRowCellValue(i, "nTotal")))
        Next
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Estadística Clientes Nuevos"
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Shows three fixed bars from the caller's values: cost, total rental amount and profit, in
    ''' that order. Nothing is queried or computed, so the profit bar is whatever the caller passes
    ''' and is not derived from the other two.
    ''' </summary>
    Public Sub AlquileresCodigoBarra(ByVal nCoste As Single, ByVal nImpoAlquilado As Single, ByVal nBeneficio As Single)
        Dim estadistica As Series = New Series("Estadística", ViewType.Bar)
        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(estadistica)
        ChartControl1.Series(0).Points.Add(New SeriesPoint("Precio Coste", nCoste))
        ChartControl1.Series(0).Points.Add(New SeriesPoint("Importe Total Alquiler", nImpoAlquilado))
        ChartControl1.Series(0).Points.Add(New SeriesPoint("Importe Beneficio", nBeneficio))
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Estadística"
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Animate()

    End Sub

    Public Event DobleClick()  'Creamos el evento
End Class
