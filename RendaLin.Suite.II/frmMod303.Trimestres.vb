' Drives the second, third and fourth quarter buttons of the VAT report form. Each button click
' recolours its sibling buttons according to the active skin palette, highlights itself in lime
' green, and runs its quarter routine while a wait form is shown. The quarter routines default the
' year, then build a date-bounded SELECT over customer or supplier invoices, choosing by whether
' the sales button is highlighted. They pass that SELECT to CreaColumnsGrid and hand the same
' WHERE clause to Resumen. The series combo keeps sFiltroSerie, a SQL fragment that every quarter
' query appends when it is built.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports Informes

Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only the Calmness and Sharpness palettes reset the sibling buttons. Under any other palette
    ''' they keep whatever colours they already had.
    ''' </summary>
    Private Sub nb2tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb2tr.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.BackColor = Color.WhiteSmoke
            nb1tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.BackColor = Color.WhiteSmoke
            nb3tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.BackColor = Color.WhiteSmoke
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.BackColor = Color.Transparent
            nb1tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.BackColor = Color.Transparent
            nb3tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.BackColor = Color.Transparent
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb2tr.Appearance.BackColor = Color.LimeGreen
        nb2tr.Appearance.ForeColor = Color.White

        ' The Finally block closes the wait form even when the quarter query throws, so the form
        ' is not left open over the grid.
        AbrirFrmEspere()
        Try
            Trimestre2()
        Finally
            CerrarFrmEspere()
        End Try
    End Sub

    Private Sub Trimestre3()
        ' A zero year is replaced by the current year through the editor's Text. AñoConsulta then
        ' reads EditValue, so the query uses the refreshed value.
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        Dim sAño As String = AñoConsulta()

        ' sInfo combines the sCliPro prefix with a fixed label for the quarter.
        sInfo = sCliPro & ":   " & "3º TRIMESTRE DE IVA     DEL 1 DE JULIO AL 30 DE SEPTIEMBRE"

        ' The lime green back colour of nbVentas serves as the sales/purchases switch. Any other
        ' colour selects supplier invoices.
        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            ' The bounds are day/month/year string literals, so the query depends on the database
            ' reading dates in that order. The last two arguments name the party-name and
            ' party-code columns of the chosen table.
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/07/" & sAño & "' AND fecFecha<='30/09/" & sAño & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            ' The LEFT OUTER JOIN keeps supplier invoices whose numTipoIva has no row in TiposIva.
            ' For those invoices numTpcIva comes back null.
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/07/" & sAño & "' AND fecFecha<='30/09/" & sAño & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If

        ' Resumen receives the quarter number and the same WHERE clause, including the series
        ' filter, so the summary covers exactly the rows in the grid.
        Resumen(3, " WHERE fecFecha>='01/07/" & sAño & "' AND fecFecha<='30/09/" & sAño & "' " & sFiltroSerie)
    End Sub

    Private Function AñoConsulta() As String
        ' CInt converts the editor value to a whole number before it is formatted.
        ' InvariantCulture keeps the digits independent of the user's regional settings.
        Return CInt(txtAño.EditValue).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub nb3tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb3tr.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.BackColor = Color.WhiteSmoke
            nb1tr.Appearance.ForeColor = Color.Black
            nb2tr.Appearance.BackColor = Color.WhiteSmoke
            nb2tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.BackColor = Color.WhiteSmoke
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.BackColor = Color.Transparent
            nb1tr.Appearance.ForeColor = Color.White
            nb2tr.Appearance.BackColor = Color.Transparent
            nb2tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.BackColor = Color.Transparent
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb3tr.Appearance.BackColor = Color.LimeGreen
        nb3tr.Appearance.ForeColor = Color.White

        AbrirFrmEspere()
        Try
            Trimestre3()
        Finally
            CerrarFrmEspere()
        End Try
    End Sub

    Private Sub Trimestre4()
        ' The year defaulting here matches the third quarter, so either quarter can run first.
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        Dim sAño As String = AñoConsulta()

        sInfo = sCliPro & ":   " & "4º TRIMESTRE DE IVA     DEL 1 DE OCTUBRE AL 31 DE DICIEMBRE"

        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            ' The range covers 1 October to 31 December inclusive, and rows are ordered by invoice
            ' number rather than by date.
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/10/" & sAño & "' AND fecFecha<='31/12/" & sAño & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/10/" & sAño & "' AND fecFecha<='31/12/" & sAño & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If

        ' The WHERE clause here must stay identical to the grid query's. Otherwise the summary and
        ' the listing would disagree.
        Resumen(4, " WHERE fecFecha>='01/10/" & sAño & "' AND fecFecha<='31/12/" & sAño & "' " & sFiltroSerie)
    End Sub

    ''' <summary>
    ''' This handler mirrors the other quarter buttons. Only the set of sibling buttons differs.
    ''' </summary>
    Private Sub nb4tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb4tr.ElementClick
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.BackColor = Color.WhiteSmoke
            nb1tr.Appearance.ForeColor = Color.Black
            nb2tr.Appearance.BackColor = Color.WhiteSmoke
            nb2tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.BackColor = Color.WhiteSmoke
            nb3tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.BackColor = Color.Transparent
            nb1tr.Appearance.ForeColor = Color.White
            nb2tr.Appearance.BackColor = Color.Transparent
            nb2tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.BackColor = Color.Transparent
            nb3tr.Appearance.ForeColor = Color.White
        End If
        nb4tr.Appearance.BackColor = Color.LimeGreen
        nb4tr.Appearance.ForeColor = Color.White

        AbrirFrmEspere()
        Try
            Trimestre4()
        Finally
            CerrarFrmEspere()
        End Try
    End Sub

    ''' <summary>
    ''' A real series name produces an exclusion filter (strSerie&lt;&gt;), not a selection. Quotes
    ''' are doubled, so O'B yields " AND strSerie&lt;&gt;'O''B' ". Empty text or "#" clears the
    ''' filter. The new filter takes effect the next time a quarter query is built.
    ''' </summary>
    Private Sub cboSerie_TextChanged(sender As Object, e As EventArgs) Handles cboSerie.TextChanged
        If cboSerie.Text <> "#" Then
            If cboSerie.Text <> "" Then sFiltroSerie = " AND strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
        End If
        If cboSerie.Text = "" Or cboSerie.Text = "#" Then sFiltroSerie = ""
    End Sub

End Class
