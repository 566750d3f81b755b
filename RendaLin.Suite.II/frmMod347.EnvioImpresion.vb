' Handles the output side of the Modelo 347 form. It emails or exports to PDF one report per
' selected row of BandedGridView347, drills from a clicked amount into the invoices behind it, and
' prints selected invoices with a chosen format. The sales or purchases report is picked from the
' colour of nbVentas, while the drill-down table comes from sCliPro. RowCellClick fills
' GridControl1 through BandedGridView2, and nbImprimirFacturas then reads the bolSelected marks on
' that view and the format that LlenarFormatos loads into slueFormatoFac, so printing needs both a
' format list and a drill-down first. The two draw handlers only change how BandedGridView347
' looks.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data

Partial Public Class frmMod347
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sends each selected row's report as a PDF attachment to that row's strEmail and skips rows
    ''' without an address. A failed send raises an alert naming that address, and the loop moves on
    ''' to the next row.
    ''' </summary>
    Private Sub nbEmail_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEmail.ElementClick
        'Enviar por E-MAIl
        Dim resp As MsgBoxResult
        Dim bok As Boolean
        Dim strTextoEmail, sRutaPDF As String
        Dim rptFormatos As New XtraReport
        ' An empty grid ends the action before the user is asked anything.
        If BandedGridView347.RowCount = 0 Then
            Exit Sub
        End If
        resp = objMsgBoxVoz.Show("¿Desea Enviar por E-mail el Modelo 347?", False, True, False, "", "")
        If resp = vbYes Then
            AbrirFrmEspere()
            For i As Integer = 0 To BandedGridView347.RowCount - 1 Step 1
                ' bolSelected is the check-mark column of the main grid, and only ticked rows
                ' produce a report.
                If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                    If BandedGridView347.GetRowCellValue(i, "strEmail") <> "" Then
                        'Genero el Documento
                        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
                            ' nbVentas painted LimeGreen means sales mode; any other colour falls
                            ' through to the purchases report. The WHERE limits the report to the
                            ' row's numCodigo.
                            rptFormatos = objInformes.DameRpt("Modelo 347 Ventas", "Modelo 347 Ventas", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                        Else
                            rptFormatos = objInformes.DameRpt("Modelo 347 Compras", "Modelo 347 Compras", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                        End If

                        ' Files go to the user's configured PDF folder and are named by code, so
                        ' numCodigo 57 gives "57-Modelo 347.pdf".
                        sRutaPDF = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & BandedGridView347.GetRowCellValue(i, "numCodigo") & "-Modelo 347.pdf"
                        rptFormatos.ExportToPdf(sRutaPDF)

                        strTextoEmail = "Le enviamos los datos que tenemos sobre el modelo 347 para que los revise y compare con los que usted tiene"
                        ' The PDF is exported before it is attached, so the file exists at that
                        ' path when the mail is sent.
                        objEnviarEmails.AdjuntarArchivo(sRutaPDF)
                        bok = objEnviarEmails.EnvioEmails(BandedGridView347.GetRowCellValue(i, "strEmail"), "Modelo 347", strTextoEmail, Nothing, Nothing, False, False)
                        If bok = False Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & BandedGridView347.GetRowCellValue(i, "strEmail"), Nothing)
                        End If
                    End If
                End If
            Next i
            ' The wait form opened before the loop is closed only after every row has been
            ' processed.
            CerrarFrmEspere()
        End If

    End Sub

    ''' <summary>
    ''' Styles numeric cells: zero values take the background colour so they look blank, and
    ''' negatives are drawn red, with a white background forced under the Sharpness palette. Empty
    ''' strEmail cells get a red background, flagging the rows the email action skips.
    ''' </summary>
    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BandedGridView347.RowCellStyle
        'cambia de color el campo segun su contenido
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)
                If e.Column.ColumnType <> GetType(String) Then
                    ' DBNull is checked first because the numeric comparisons below would fail on
                    ' it.
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        If e.CellValue < 0 Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If

                        End If
                    End If
                End If
        End Select

        'Cambiar el color de la celda segun su contenido
        If e.Column.FieldName = "strEmail" Then
            If View.GetRowCellValue(e.RowHandle, "strEmail") = "" Then
                e.Appearance.BackColor = Color.Red
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for a folder. If the dialog is cancelled, RutaPDF is never assigned, so Nothing is
    ''' returned and nbConvertirPDF_ElementClick stops on it.
    ''' </summary>
    Private Function DameRuta() As String
        Dim RutaPDF As String
        Dim sRuta As New FolderBrowserDialog

        If sRuta.ShowDialog() = DialogResult.OK Then
            RutaPDF = sRuta.SelectedPath
        Else

        End If
        Return RutaPDF

    End Function

    ''' <summary>
    ''' Exports the report of each selected row into a folder chosen once. It uses the same
    ''' sales/purchases choice and file naming as the email action, but does no address check.
    ''' </summary>
    Private Sub nbConvertirPDF_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConvertirPDF.ElementClick
        'Proceso de Conversion de Documento a PDF
        Dim resp As MsgBoxResult
        Dim bok As Boolean
        Dim rptFormatos As New XtraReport
        Dim txtHTML As String
        Dim sRutaPDF As String
        If BandedGridView347.RowCount = 0 Then
            Exit Sub
        End If
        resp = objMsgBoxVoz.Show("¿Desea Convertir el Informe 347 a PDF?", False, True, False, "", "")
        If resp = vbYes Then
            sRutaPDF = DameRuta()
            ' A cancelled folder dialog ends the action before the wait form opens.
            If IsNothing(sRutaPDF) Then Exit Sub

            AbrirFrmEspere()

            For i As Integer = 0 To BandedGridView347.RowCount - 1 Step 1
                If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                    If nbVentas.Appearance.BackColor = Color.LimeGreen Then
                        rptFormatos = objInformes.DameRpt("Modelo 347 Ventas", "Modelo 347 Ventas", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                    Else
                        rptFormatos = objInformes.DameRpt("Modelo 347 Compras", "Modelo 347 Compras", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                    End If

                    rptFormatos.ExportToPdf(sRutaPDF & "\" & BandedGridView347.GetRowCellValue(i, "numCodigo") & "-Modelo 347.pdf")

                End If
            Next i
            CerrarFrmEspere()
        End If

    End Sub

    ''' <summary>
    ''' Drill-down: clicking a quarter column (num1Tr to num4Tr) lists that partner's invoices for
    ''' that quarter of strYear, and any other column lists the whole year. The partner columns and
    ''' the table switch on sCliPro, and the per-invoice print panel is shown only for clients.
    ''' </summary>
    Private Sub BandedGridView1_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles BandedGridView347.RowCellClick
        Dim strBuscarN1 As String
        Dim strBuscarN2 As String
        Dim sLit As String
        Dim sSQL As String
        Dim strNumEmpleado As String
        Dim sSerie As String = ""
        Dim sCodigo, sNombre, sTabla As String
        Dim strJoin As String
        Try
            If sCliPro = "CLIENTES" Then
                sCodigo = "numCdCliente"
                sNombre = "strNomCliente"
                sTabla = "FacClientes"
                PanelImpFactura.Visible = True
            Else
                sCodigo = "numCdProvedor"
                sNombre = "strNomProve"
                sTabla = "FacProveedores"
                PanelImpFactura.Visible = False
            End If

            Select Case e.Column.FieldName
                Case "num1Tr"
                    ' The bounds are day/month/year text built from the row's strYear. For num2Tr
                    ' and year Y the range is '01/04/Y' to '30/06/Y', and both ends are inclusive
                    ' in the query.
                    strBuscarN1 = "01/01/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    strBuscarN2 = "31/03/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    sLit = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", Listado de Facturas del 1º TRIMESTRE desde 1 de ENERO al 31 de MARZO"
                Case "num2Tr"
                    strBuscarN1 = "01/04/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    strBuscarN2 = "30/06/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    sLit = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", Listado de Facturas del 2º TRIMESTRE desde 1 de ABRIL al 30 de JUNIO"
                Case "num3Tr"
                    strBuscarN1 = "01/07/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    strBuscarN2 = "30/09/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    sLit = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", Listado de Facturas del 3º TRIMESTRE desde 1 de JULIO al 31 de SEPTIEMBRE"
                Case "num4Tr"
                    strBuscarN1 = "01/10/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    strBuscarN2 = "31/12/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    sLit = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", Listado de Facturas del 4º TRIMESTRE desde 1 de OCTUBRE al 31 de DICIEMBRE"
                Case Else
                    strBuscarN1 = "01/01/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    strBuscarN2 = "31/12/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                    sLit = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", Listado de Facturas del AÑO " & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear") & " desde 1 de ENERO al 31 de DICIEMBRE"
            End Select
            ' '#' in cboSerie means no filter; any other series is excluded from the list, with
            ' its quotes doubled inside the literal.
            If cboSerie.Text <> "#" Then
                sSerie = " AND strSerie<>'" & cboSerie.Text.Replace("'", "''") & "' "
            End If

            sSQL = "SELECT strNumFactura, fecFecha, strSuDocumento, " & sCodigo & ", " & sNombre & ", strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, numIMPTOTALesp, bolUtilPREesp " _
                & " FROM " & sTabla & " WHERE fecFecha>='" & strBuscarN1 & "' AND fecFecha <='" & strBuscarN2 & "' AND " & sCodigo & "=" & BandedGridView347.GetRowCellValue(e.RowHandle, "numCodigo") & sSerie & " ORDER BY strNumFactura"


            ' Each row gives the caption, field, width and type of one column in the drill-down
            ' grid. The code and name fields follow the table chosen above.
            Dim strNomCol(,) As String = {{"Nº Factura", "strNumFactura", "100", "Texto"}, {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
                                          {"F. Factura", "fecFecha", "100", "Fecha"}, {"Base Imponible", "numTotalImporte", "120", "Importe"},
                                          {"I.V.A.", "numTotalIva", "100", "Importe"}, {"R.E.", "numTotalRe", "95", "Importe"},
                                          {"Importe Total", "numTotalFactura", "120", "Importe"}, {"Precios Especiales", "numIMPTOTALesp", "120", "Importe"},
                                          {"P.E.", "bolUtilPREesp", "120", "CheckBox"},
                                          {"Código", sCodigo, "95", "Entero"}, {"Nombre", sNombre, "800", "Memo"}, {"C.I.F.", "strNifCif", "100", "Texto"}}

            Dim dtDoc As DataTable
            Dim defDoc As New Funciones.DiseñoGrid
            defDoc.sDatosGridView = strNomCol

            ' CrearColumnasGrid builds the columns of BandedGridView2 from the layout and returns
            ' the query result as a DataTable, which is then bound to GridControl1.
            dtDoc = objDesignerGridBand.CrearColumnasGrid(GridControl1, BandedGridView2, "Modelo 347 - " & sLit, defDoc.sDatosGridView, "Modelo 347 - " & sLit, sTabla, sSQL, False, False, False, False, False, Nothing)
            GridControl1.DataSource = dtDoc
            ' The invoices' check-mark selection (bolSelected, read by nbImprimirFacturas) is attached once; it follows later fills.
            If chkFacturas Is Nothing Then chkFacturas = New Funciones.GridCheckMarksSelection(BandedGridView2)
            BandedGridView2.OptionsView.ShowViewCaption = True

            'Pongo la el Totalizador de la columna
            Dim myItem As GridColumnSummaryItem = New GridColumnSummaryItem(SummaryItemType.Sum, "numTotalFactura", "{0:c2}")
            BandedGridView2.Columns("numTotalFactura").Summary.AddRange(New GridSummaryItem() {myItem})
            BandedGridView2.OptionsView.ShowFooter = True
            ' The invoice panel is hidden when the period has no invoices.
            If BandedGridView2.RowCount = 0 Then
                PanelFacturas.Visible = False
            Else
                PanelFacturas.Visible = True
            End If
        Catch Err As Exception
            ' Any failure while building the drill-down is only shown to the user in a message
            ' box.
            MsgBox(Err.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the search lookup with the report formats flagged bFormato=1 for the sGrupoDoc group.
    ''' Display and value are both the report name, so slueFormatoFac.Text is the name later passed
    ''' to the print call.
    ''' </summary>
    Public Sub LlenarFormatos()
        'Informes
        Dim strSQL As String
        Dim defComboFilter As New Funciones.DiseñoGrid

        'campos para el SearchLookUpEdit
        strSQL = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='" & Replace(sGrupoDoc, "'", "''") & "'"
        Dim strNomCol(,) As String = {{"Nombre", "sNombreReport", "200", "Texto"},
                                      {"Descripción", "sDescripcion", "200", "Texto"}
                                      }

        defComboFilter.sDatosGridView = strNomCol
        objDesignerGridBand.EnviarDiseñorComboSearch(defComboFilter, slueViewFormatoFac, slueFormatoFac, strSQL, "InformesNew", "Listado de Formatos de Documentos", 600, 300)

        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"

    End Sub

    Private Sub nbImprimirFacturas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbImprimirFacturas.ElementClick
        Dim resp As MsgBoxResult
        Dim strCadRpt As String
        ' With no format chosen, the popup opens so the user can pick one, and nothing is printed.
        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        strCadRpt = slueFormatoFac.Text
        resp = objMsgBoxVoz.Show("¿Desea imprimir los Documentos Seleccionados?", False, True, False, "", "")

        If resp = vbYes Then
            ' Prints each invoice ticked in the drill-down grid separately, filtering on
            ' FacClientes. This matches the print panel being shown only in client mode.
            For i As Integer = 0 To BandedGridView2.RowCount - 1 Step 1
                If BandedGridView2.GetRowCellValue(i, "bolSelected") = True Then
                    objInformes.MuestraFormatos(strCadRpt, sGrupoDoc, " WHERE FacClientes.strNumFactura='" & Convert.ToString(BandedGridView2.GetRowCellValue(i, "strNumFactura")).Replace("'", "''") & "'", True, "")
                End If
            Next i
        Else
            'No hago nada
        End If

    End Sub
    ''' <summary>
    ''' Marks clickable amounts: cells in the four quarter columns and numTotal with a non-zero
    ''' value are drawn normally and then overlaid with a 16x16 icon one pixel inside the top-left
    ''' corner. Zero cells are left to the grid's own drawing.
    ''' </summary>
    Private Sub BandedGridView347_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles BandedGridView347.CustomDrawCell
        ' Empty values leave early, before CDbl is applied to them.
        If e.CellValue = Nothing Then
            Exit Sub
        End If

        ' Rows whose handle equals this constant are skipped in every block below.
        If e.RowHandle <> -2147483647 Then
            If e.Column.FieldName = "num1Tr" Then
                If CDbl(e.CellValue.ToString) = 0 Then
                Else
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

        If e.RowHandle <> -2147483647 Then
            If e.Column.FieldName = "num2Tr" Then
                If CDbl(e.CellValue.ToString) = 0 Then
                Else
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

        If e.RowHandle <> -2147483647 Then
            If e.Column.FieldName = "num3Tr" Then
                If CDbl(e.CellValue.ToString) = 0 Then
                Else
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

        If e.RowHandle <> -2147483647 Then
            If e.Column.FieldName = "num4Tr" Then
                If CDbl(e.CellValue.ToString) = 0 Then
                Else
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

        If e.RowHandle <> -2147483647 Then
            If e.Column.FieldName = "numTotal" Then
                If CDbl(e.CellValue.ToString) = 0 Then
                Else
                    e.DefaultDraw()
                    e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 1)
                End If
            End If
        End If

    End Sub

End Class
