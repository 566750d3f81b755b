' Lists supplier invoices from FacProveedores that carry IRPF withholding for a chosen year and
' fills four sets of quarterly total boxes for Modelo 111. Compras is the central refresh. It runs
' the four Trimestre methods, and each one rebuilds the grid for its quarter and calls Resumen to
' sum that quarter into its boxes. Compras then rebuilds the grid for the whole year. The year
' box, the series combo and the navigation buttons all lead back to Compras or to a single
' Trimestre method. Two fields carry state between them: sInfo holds the caption and sFiltroSerie
' holds the extra SQL condition.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid

Public Class frmMod111

    ''' <summary>
    ''' Caption suffix read by CreaColumnsGrid, so it must be assigned before every call to that
    ''' method.
    ''' </summary>
    Private sInfo As String
    ''' <summary>
    ''' SQL text appended after the date range in both the grid and totals queries. It begins with "
    ''' AND", so it only works after a WHERE clause. Every value assigned to it also requires
    ''' numImporteIrpf&lt;&gt;0.
    ''' </summary>
    Private sFiltroSerie As String

    ''' <summary>
    ''' Each array row holds caption, field name, width and display type. The code and name columns
    ''' take their field names from the parameters, so other tables can reuse this layout. The data
    ''' returned by CrearColumnasGrid becomes the grid's source, and the view caption shows "Modelo
    ''' 111 - " plus sInfo.
    ''' </summary>
    Private Sub CreaColumnsGrid(sTabla As String, lSql As String, sNomClienteCampo As String, sNombreCdClipro As String)
        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        objDiseñoGrid.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "100", "Texto"},
                                                      {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
                                                      {"F. Factura", "fecFecha", "100", "Fecha"},
                                                      {"Base Imponible", "numTotalImporte", "120", "Importe"},
                                                      {"I.V.A.", "numTotalIva", "100", "Importe"},
                                                      {"I.R.P.F.", "numImporteIrpf", "95", "Importe"},
                                                      {"Importe Total", "numTotalFactura", "120", "Importe"},
                                                      {"Código", sNombreCdClipro, "95", "Entero"},
                                                      {"Nombre", sNomClienteCampo, "400", "Memo"},
                                                      {"C.I.F.", "strNifCif", "100", "Texto"}}

        GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Modelo 111 - " & sInfo, objDiseñoGrid.sDatosGridView, "Modelo 111 - " & sInfo, sTabla, lSql, False, False, False, False, False, Nothing)
        BandedGridView1.OptionsView.ShowViewCaption = True
    End Sub

    ''' <summary>
    ''' Each Trimestre call replaces the grid, so only the quarterly totals they write survive. The
    ''' last CreaColumnsGrid here leaves the grid showing the full year.
    ''' </summary>
    Private Sub Compras()

        ' An empty filter (series "#" or blank) becomes the IRPF-only condition, so these queries
        ' list only invoices with nonzero withholding.
        If sFiltroSerie = "" Then
            sFiltroSerie = " AND numImporteIrpf<>0 "
        End If
        Trimestre1()
        Trimestre2()
        Trimestre3()
        Trimestre4()

        sInfo = "FECHA DEL 1 DE ENERO AL 31 DE DICIEMBRE"
        Dim nAño As Integer = CInt(txtAño.EditValue)

        CreaColumnsGrid(
            "FacProveedores",
            "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura " &
            "FROM FacProveedores " &
            "WHERE fecFecha>='01/01/" & nAño & "' AND fecFecha<='31/12/" & nAño & "' " &
            sFiltroSerie &
            " ORDER BY strNumFactura",
            "strNomProve", "numCdProvedor")


    End Sub


    ''' <summary>
    ''' Sums base, IRPF, VAT and total for the given WHERE text and writes them into one quarter's
    ''' boxes. nTrimestre 1 to 4 maps to box suffixes 0 to 3, so Resumen(3, ...) fills txtBiCom2,
    ''' txtIvaCom2, txtIrpf2 and txtTotCom2. Any other number changes nothing.
    ''' </summary>
    Private Sub Resumen(nTrimestre As Integer, sFrase As String)
        Dim sSql As String
        Dim RT As DataTable
        Dim RW As DataRow

        sSql = "SELECT SUM(numTotalImporte) AS BI, SUM(numImporteIrpf) AS IRPF, SUM(numTotalIva) AS IVA, SUM(numTotalFactura) AS TOTAL FROM FacProveedores " & sFrase
        ' An aggregate without GROUP BY returns one row even when no invoice matches, with SUM
        ' giving NULL. Each value therefore passes through QuitarNuloN before display.
        RT = objFunciones.LlenarDataTable(sSql)
        For Each RW In RT.Rows
            Select Case nTrimestre
                Case 1
                    txtBiCom0.EditValue = objFunciones.QuitarNuloN(RW("BI"))
                    txtIvaCom0.EditValue = objFunciones.QuitarNuloN(RW("IVA"))
                    txtIrpf0.EditValue = objFunciones.QuitarNuloN(RW("IRPF"))
                    txtTotCom0.EditValue = objFunciones.QuitarNuloN(RW("TOTAL"))
                Case 2
                    txtBiCom1.EditValue = objFunciones.QuitarNuloN(RW("BI"))
                    txtIvaCom1.EditValue = objFunciones.QuitarNuloN(RW("IVA"))
                    txtIrpf1.EditValue = objFunciones.QuitarNuloN(RW("IRPF"))
                    txtTotCom1.EditValue = objFunciones.QuitarNuloN(RW("TOTAL"))
                Case 3
                    txtBiCom2.EditValue = objFunciones.QuitarNuloN(RW("BI"))
                    txtIvaCom2.EditValue = objFunciones.QuitarNuloN(RW("IVA"))
                    txtIrpf2.EditValue = objFunciones.QuitarNuloN(RW("IRPF"))
                    txtTotCom2.EditValue = objFunciones.QuitarNuloN(RW("TOTAL"))
                Case 4
                    txtBiCom3.EditValue = objFunciones.QuitarNuloN(RW("BI"))
                    txtIvaCom3.EditValue = objFunciones.QuitarNuloN(RW("IVA"))
                    txtIrpf3.EditValue = objFunciones.QuitarNuloN(RW("IRPF"))
                    txtTotCom3.EditValue = objFunciones.QuitarNuloN(RW("TOTAL"))
            End Select
        Next RW
    End Sub

    ''' <summary>
    ''' Clamps the year to the range from 2000 to the current year. A value of 1999, or any later
    ''' year, is reset to the current year. It then reloads everything, even if the value did not
    ''' change.
    ''' </summary>
    Private Sub cbrYear_LostFocus(sender As Object, e As System.EventArgs) Handles txtAño.LostFocus
        Dim Year As Long

        Year = DateAndTime.Year(Now)

        If txtAño.EditValue < 2000 Then
            txtAño.EditValue = DateAndTime.Year(Now)
        End If

        If txtAño.EditValue > Year Then
            txtAño.EditValue = DateAndTime.Year(Now)
        End If
        Compras()

    End Sub

    Private Sub nbCerrar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The year is set before Compras because every query reads txtAño. The series list is "#"
    ''' followed by the letters A to Z, built from character codes 65 to 90.
    ''' </summary>
    Private Sub frmMod111_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(GridControl, BandedGridView1, Name, ctlBuscar, True)

        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView1, False)
        txtAño.EditValue = DateAndTime.Year(Now)

        cboSerie.Properties.Items.Add("#")
        Dim k As Integer = 65
        Do While k <= 90
            cboSerie.Properties.Items.Add(Chr(k))
            k = k + 1
        Loop
        ' Setting "#" raises cboSerie_TextChanged, which clears sFiltroSerie. Compras then
        ' replaces it with the IRPF-only condition.
        cboSerie.Text = "#"
        Compras()

    End Sub


    Private Sub Trimestre1()

        ' A zero year is replaced with the current year before nAño is read from EditValue on the
        ' next lines.
        If txtAño.EditValue = 0 Then
            txtAño.Text = DateAndTime.Year(Now)
        End If

        sInfo = "   1º TRIMESTRE DE I.R.P.F.     DEL 1 DE ENERO AL 31 DE MARZO"
        Dim nAño As Integer = CInt(txtAño.EditValue)

        ' Date bounds are written into the SQL as text in day/month/year order. For year N, this
        ' quarter's range reads '01/01/N' to '31/03/N'.
        CreaColumnsGrid(
            "FacProveedores",
            "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura " &
            "FROM FacProveedores " &
            "WHERE fecFecha>='01/01/" & nAño & "' AND fecFecha<='31/03/" & nAño & "' " &
            sFiltroSerie &
            " ORDER BY strNumFactura",
            "strNomProve", "numCdProvedor")

        ' Uses the same WHERE text as the grid, so the totals match the rows listed.
        Resumen(1, " WHERE fecFecha>='01/01/" & nAño & "' AND fecFecha<='31/03/" & nAño & "' " & sFiltroSerie)

    End Sub

    ''' <summary>
    ''' Highlights the clicked quarter and greys the other three, then rebuilds only this quarter
    ''' between the wait form calls. The other quarters' total boxes keep their previous values.
    ''' </summary>
    Private Sub nb1tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb1tr.ElementClick
        nb1tr.Appearance.BackColor = Color.LimeGreen
        nb1tr.Appearance.ForeColor = Color.White
        nb2tr.Appearance.BackColor = Color.WhiteSmoke
        nb2tr.Appearance.ForeColor = Color.DimGray
        nb3tr.Appearance.BackColor = Color.WhiteSmoke
        nb3tr.Appearance.ForeColor = Color.DimGray
        nb4tr.Appearance.BackColor = Color.WhiteSmoke
        nb4tr.Appearance.ForeColor = Color.DimGray
        AbrirFrmEspere()
        Trimestre1()
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Same steps as Trimestre1 for the second quarter, with bounds '01/04/N' and '30/06/N'.
    ''' </summary>
    Private Sub Trimestre2()

        If txtAño.EditValue = 0 Then
            txtAño.Text = DateAndTime.Year(Now)
        End If

        sInfo = "   2º TRIMESTRE DE I.R.P.F.     DEL 1 DE ABRIL AL 30 DE JUNIO"
        Dim nAño As Integer = CInt(txtAño.EditValue)

        CreaColumnsGrid(
            "FacProveedores",
            "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura " &
            "FROM FacProveedores " &
            "WHERE fecFecha>='01/04/" & nAño & "' AND fecFecha<='30/06/" & nAño & "' " &
            sFiltroSerie &
            " ORDER BY strNumFactura",
            "strNomProve", "numCdProvedor")
        Resumen(2, " WHERE fecFecha>='01/04/" & nAño & "' AND fecFecha<='30/06/" & nAño & "' " & sFiltroSerie)

    End Sub

    ''' <summary>
    ''' Same pattern as nb1tr_ElementClick, with the second quarter highlighted and loaded.
    ''' </summary>
    Private Sub nb2tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb2tr.ElementClick
        nb1tr.Appearance.BackColor = Color.WhiteSmoke
        nb1tr.Appearance.ForeColor = Color.DimGray
        nb2tr.Appearance.BackColor = Color.LimeGreen
        nb2tr.Appearance.ForeColor = Color.White
        nb3tr.Appearance.BackColor = Color.WhiteSmoke
        nb3tr.Appearance.ForeColor = Color.DimGray
        nb4tr.Appearance.BackColor = Color.WhiteSmoke
        nb4tr.Appearance.ForeColor = Color.DimGray
        AbrirFrmEspere()
        Trimestre2()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Third-quarter version; the query uses '01/07/N' through '30/09/N'.
    ''' </summary>
    Private Sub Trimestre3()

        If txtAño.EditValue = 0 Then
            txtAño.Text = DateAndTime.Year(Now)
        End If

        sInfo = "   3º TRIMESTRE DE I.R.P.F.     DEL 1 DE JULIO AL 31 DE SEPTIEMBRE"
        Dim nAño As Integer = CInt(txtAño.EditValue)

        CreaColumnsGrid(
            "FacProveedores",
            "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura " &
            "FROM FacProveedores " &
            "WHERE fecFecha>='01/07/" & nAño & "' AND fecFecha<='30/09/" & nAño & "' " &
            sFiltroSerie &
            " ORDER BY strNumFactura",
            "strNomProve", "numCdProvedor")


        Resumen(3, " WHERE fecFecha>='01/07/" & nAño & "' AND fecFecha<='30/09/" & nAño & "' " & sFiltroSerie)

    End Sub

    ''' <summary>
    ''' Highlights the third quarter and reloads only that quarter.
    ''' </summary>
    Private Sub nb3tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb3tr.ElementClick
        nb1tr.Appearance.BackColor = Color.WhiteSmoke
        nb1tr.Appearance.ForeColor = Color.DimGray
        nb2tr.Appearance.BackColor = Color.WhiteSmoke
        nb2tr.Appearance.ForeColor = Color.DimGray
        nb3tr.Appearance.BackColor = Color.LimeGreen
        nb3tr.Appearance.ForeColor = Color.White
        nb4tr.Appearance.BackColor = Color.WhiteSmoke
        nb4tr.Appearance.ForeColor = Color.DimGray
        AbrirFrmEspere()
        Trimestre3()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Fourth-quarter version; the query uses '01/10/N' through '31/12/N'.
    ''' </summary>
    Private Sub Trimestre4()

        If txtAño.EditValue = 0 Then
            txtAño.Text = DateAndTime.Year(Now)
        End If

        sInfo = "   4º TRIMESTRE DE I.R.P.F.     DEL 1 DE OCTUBRE AL 31 DE DICIEMBRE"
        Dim nAño As Integer = CInt(txtAño.EditValue)

        CreaColumnsGrid(
            "FacProveedores",
            "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura " &
            "FROM FacProveedores " &
            "WHERE fecFecha>='01/10/" & nAño & "' AND fecFecha<='31/12/" & nAño & "' " &
            sFiltroSerie &
            " ORDER BY strNumFactura",
            "strNomProve", "numCdProvedor")

        Resumen(4, " WHERE fecFecha>='01/10/" & nAño & "' AND fecFecha<='31/12/" & nAño & "' " & sFiltroSerie)

    End Sub

    ''' <summary>
    ''' Highlights the fourth quarter and reloads only that quarter.
    ''' </summary>
    Private Sub nb4tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb4tr.ElementClick
        nb1tr.Appearance.BackColor = Color.WhiteSmoke
        nb1tr.Appearance.ForeColor = Color.DimGray
        nb2tr.Appearance.BackColor = Color.WhiteSmoke
        nb2tr.Appearance.ForeColor = Color.DimGray
        nb3tr.Appearance.BackColor = Color.WhiteSmoke
        nb3tr.Appearance.ForeColor = Color.DimGray
        nb4tr.Appearance.BackColor = Color.LimeGreen
        nb4tr.Appearance.ForeColor = Color.White
        AbrirFrmEspere()
        Trimestre4()
        CerrarFrmEspere()
    End Sub


    ''' <summary>
    ''' Only rebuilds the filter; data reloads later through the filter button, the year box losing
    ''' focus, or a quarter button. A letter excludes that series and keeps nonzero IRPF, so "B"
    ''' gives " AND strSerie&lt;&gt;'B' AND numImporteIrpf&lt;&gt;0 ". Apostrophes are doubled so
    ''' typed text stays inside the SQL literal.
    ''' </summary>
    Private Sub cboSerie_TextChanged(sender As Object, e As System.EventArgs) Handles cboSerie.TextChanged
        If cboSerie.Text <> "#" Then
            If cboSerie.Text <> "" Then
                sFiltroSerie = " AND strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' AND numImporteIrpf<>0 "
            End If
        End If
        ' "#" or blank clears the filter. Compras later turns that empty value into the IRPF-only
        ' condition.
        If cboSerie.Text = "" Or cboSerie.Text = "#" Then
            sFiltroSerie = ""
        End If
    End Sub

    ''' <summary>
    ''' Reloads the quarterly totals and the full-year grid using whatever filter the series combo
    ''' last produced.
    ''' </summary>
    Private Sub nbFiltro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFiltro.ElementClick
        AbrirFrmEspere()
        Compras()
        CerrarFrmEspere()
    End Sub
End Class
