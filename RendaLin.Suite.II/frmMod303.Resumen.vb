' Builds a quarterly VAT summary of customer and supplier invoices for the year in txtAño, and
' handles the navigation tiles that choose sales or purchases and the quarter. The current
' selection is stored only in tile colours: LimeGreen marks the active sales or purchases tile and
' the active quarter, and the other methods read that colour to decide which table to query. Each
' TrimestreN method fills the detail grid through CreaColumnsGrid, then calls Resumen with the
' same date filter to fill that quarter's totals. sFiltroSerie is appended directly after the date
' conditions, so any condition it holds must begin with a connector such as AND.
Imports DevExpress.XtraEditors
Imports Funciones
Imports Welteria.clsColorear
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit.Localization
Imports DevExpress.XtraRichEdit
Imports System.Drawing.Printing
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraCharts.Native
Imports DevExpress.Data.Helpers
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.CodeParser
Imports DevExpress.DXperience.Demos

Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both invoice tables are totalled with the same sFrase filter, so the filter may only use
    ''' columns found in both tables, such as fecFecha. A SUM over no matching rows returns NULL,
    ''' which is why every value goes through QuitarNuloN.
    ''' </summary>
    Private Sub Resumen(ByVal nTrimestre As Integer, ByVal sFrase As String)
        Dim sSql As String
        Dim Tabla As DataTable
        Dim Row As DataRow

        sSql = "SELECT SUM(numTotalImporte) AS BI, SUM(numTotalRE) AS RE, SUM(numTotalIva) AS IVA, SUM(numTotalFactura) AS TOTAL FROM FacClientes " & sFrase
        ' FAC. CLIENTES
        Tabla = objFunciones.LlenarDataTable(sSql)
        ' The aggregate query returns a single row, so this loop runs once. nTrimestre 1 to 4 maps
        ' to the field suffixes 0 to 3, and any other value leaves the fields unchanged.
        For Each Row In Tabla.Rows
            Select Case nTrimestre
                Case 1
                    txtBiVen0.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaVen0.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReVen0.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotVen0.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
                Case 2
                    txtBiVen1.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaVen1.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReVen1.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotVen1.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
                Case 3
                    txtBiVen2.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaVen2.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReVen2.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotVen2.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
                Case 4
                    txtBiVen3.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaVen3.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReVen3.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotVen3.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
            End Select
        Next
        ' The supplier totals fill the Com fields in the same way the customer totals filled the
        ' Ven fields above.
        sSql = "SELECT SUM(numTotalImporte) AS BI, SUM(numTotalRE) AS RE, SUM(numTotalIva) AS IVA, SUM(numTotalFactura) AS TOTAL FROM FacProveedores " & sFrase
        '  FACT. PROVEEDORES
        Tabla = objFunciones.LlenarDataTable(sSql)
        For Each Row In Tabla.Rows
            Select Case nTrimestre
                Case 1
                    txtBiCom0.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaCom0.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReCom0.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotCom0.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
                Case 2
                    txtBiCom1.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaCom1.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReCom1.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotCom1.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
                Case 3
                    txtBiCom2.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaCom2.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReCom2.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotCom2.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
                Case 4
                    txtBiCom3.EditValue = objFunciones.QuitarNuloN(Row("BI"))
                    txtIvaCom3.EditValue = objFunciones.QuitarNuloN(Row("IVA"))
                    txtReCom3.EditValue = objFunciones.QuitarNuloN(Row("RE"))
                    txtTotCom3.EditValue = objFunciones.QuitarNuloN(Row("TOTAL"))
            End Select
        Next
        ' Payable VAT for a quarter is output VAT minus input VAT. For example, 2100 on sales and
        ' 800 on purchases gives 1300, and the result is negative when purchases carry more VAT.
        txtPagarIva0.EditValue = objFunciones.QuitarNuloN(txtIvaVen0.EditValue) - objFunciones.QuitarNuloN(txtIvaCom0.EditValue)
        txtPagarIva1.EditValue = objFunciones.QuitarNuloN(txtIvaVen1.EditValue) - objFunciones.QuitarNuloN(txtIvaCom1.EditValue)
        txtPagarIva2.EditValue = objFunciones.QuitarNuloN(txtIvaVen2.EditValue) - objFunciones.QuitarNuloN(txtIvaCom2.EditValue)
        txtPagarIva3.EditValue = objFunciones.QuitarNuloN(txtIvaVen3.EditValue) - objFunciones.QuitarNuloN(txtIvaCom3.EditValue)
        ' All four quarters are recomputed on every call. Quarters not loaded in this call keep
        ' the values left by earlier calls, so the total is the sum of whatever the four payable
        ' fields currently show.
        txtTotalIva.EditValue = objFunciones.QuitarNuloN(txtPagarIva0.EditValue) + objFunciones.QuitarNuloN(txtPagarIva1.EditValue) + objFunciones.QuitarNuloN(txtPagarIva2.EditValue) + objFunciones.QuitarNuloN(txtPagarIva3.EditValue)
    End Sub

    ''' <summary>
    ''' The year is clamped to the range 2000 to the current year; for example, 1999 or a future
    ''' year is reset to the current year. The data is then reloaded for the selected tile, and
    ''' Ventas runs when neither tile is green, as on first load.
    ''' </summary>
    Private Sub cbrYear_LostFocus(sender As Object, e As System.EventArgs) Handles txtAño.LostFocus
        Dim nYear As Long
        nYear = Year(Now)
        If txtAño.EditValue < 2000 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue > nYear Then txtAño.EditValue = Year(Now)
        If nbCompras.Appearance.BackColor = Color.LimeGreen Then
            Compras()
        Else
            Ventas()
        End If
    End Sub

    ''' <summary>
    ''' Ventas runs before the tiles are recoloured, so any code inside it that reads the LimeGreen
    ''' markers still sees the previous selection. The other tile is reset to Color.Empty, which
    ''' means the skin default, except under the Calmness and Sharpness palettes, which get explicit
    ''' colours.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        AbrirFrmEspere()
        Ventas()
        sCliPro = "CLIENTES"
        PanelDatos.Visible = True
        nbCompras.Appearance.BackColor = Color.Empty
        nbCompras.Appearance.ForeColor = Color.Empty
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Mirror of the sales handler. sCliPro becomes "PROVEEDORES", which later appears at the start
    ''' of the sInfo heading.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        AbrirFrmEspere()
        Compras()
        sCliPro = "PROVEEDORES"
        PanelDatos.Visible = True
        nbVentas.Appearance.BackColor = Color.Empty
        nbVentas.Appearance.ForeColor = Color.Empty
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.BackColor = Color.WhiteSmoke
            nbVentas.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.BackColor = Color.Transparent
            nbVentas.Appearance.ForeColor = Color.White
        End If
        nbCompras.Appearance.BackColor = Color.LimeGreen
        nbCompras.Appearance.ForeColor = Color.White
        CerrarFrmEspere()
    End Sub

    Private Sub nbCerrar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub

    Private Sub frmMod303_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim nCodigo As Integer

        ' PONE EL FORM EN LA POSICION GUARDADA
        objFunciones.InicializaForm(Me, "")
        ' The search control and the band-grid colouring are attached to the invoice grid once,
        ' when the form loads.
        objBuscarGrid.InicializaControlBuscar(GridFacV, GridViewFacV, Me.Name, ctlBuscar, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridViewFacV, False)
        txtAño.EditValue = Year(Now)
        ' The series list holds "#" followed by the letters A to Z from character codes 65 to 90,
        ' which makes 27 entries, and "#" is selected.
        cboSerie.Properties.Items.Add("#")
        For nCodigo = 65 To 90
            cboSerie.Properties.Items.Add(Chr(nCodigo))
        Next
        cboSerie.Text = "#"
    End Sub

    ''' <summary>
    ''' A year of 0 is replaced by the current year. The date literals are written day/month/year as
    ''' text, so the database must read dates in that order. The supplier query adds
    ''' TiposIva.numTpcIva through a left join, so invoices with no matching VAT type still appear.
    ''' </summary>
    Private Sub Trimestre1()
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        sInfo = sCliPro & ":   1º TRIMESTRE DE IVA     DEL 1 DE ENERO AL 31 DE MARZO"
        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If
        ' Resumen gets the same date range and series filter as the grid, without ORDER BY, so the
        ' totals cover exactly the invoices listed. For a year Y the filter reads " WHERE
        ' fecFecha>='01/01/Y' AND fecFecha<='31/03/Y' " followed by sFiltroSerie.
        Resumen(1, " WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    ''' <summary>
    ''' The other three quarter tiles are reset for the active palette before this tile is marked
    ''' LimeGreen. The Try/Finally closes the wait form even if the query throws.
    ''' </summary>
    Private Sub nb1tr_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nb1tr.ElementClick
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb2tr.Appearance.BackColor = Color.WhiteSmoke
            nb2tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.BackColor = Color.WhiteSmoke
            nb3tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.BackColor = Color.WhiteSmoke
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb2tr.Appearance.BackColor = Color.Transparent
            nb2tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.BackColor = Color.Transparent
            nb3tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.BackColor = Color.Transparent
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb1tr.Appearance.BackColor = Color.LimeGreen
        nb1tr.Appearance.ForeColor = Color.White
        AbrirFrmEspere()
        Try
            Trimestre1()
        Finally
            CerrarFrmEspere()
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Trimestre1 for April to June. Resumen(2) writes into the fields with suffix 1.
    ''' </summary>
    Private Sub Trimestre2()
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        sInfo = sCliPro & ":   2º TRIMESTRE DE IVA     DEL 1 DE ABRIL AL 30 DE JUNIO"
        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")
        Else
            CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        End If
        Resumen(2, " WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

End Class
