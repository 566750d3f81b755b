' Lists sales or purchase invoices whose bolRecibos flag is 0 and, for each row the user ticks,
' generates its due dates and accounting entry, then sets bolRecibos to 1. CargarFacturas reads
' rgOptions and stores the table and field names in form-level fields. It builds a WHERE filter
' from the date range and the payment method and passes it to CtlDocumentosII1, which fills the
' grid. cmdGenerar_Click and the Closed handler use those stored names, so a load has to run
' before they can work. Control sets bolRecibos to 1 on invoices that already have rows in the
' due-date tables.
Imports Funciones

Public Class frmFacturasSinVtos
    ''' <summary>
    ''' sTabla through sGrupoFormato are assigned only in CargarFacturas, so they stay unset until
    ''' the first load; the Closed handler checks sTabla for that reason.
    ''' </summary>
    Dim sTabla As String
    Dim sTablaCon As String
    Dim sCliPro As String
    ''' <summary>
    ''' A new instance is created on every reload and bound to the grid view.
    ''' </summary>
    Dim GridCheckGroup As Funciones.GridCheckMarksSelection
    Dim sVtosCliPro As String
    Dim sNomCampoCliPro As String
    Dim sNomCampoCliProFac As String
    Dim sCampoNombre As String
    Dim sGrupoFormato As String


    Private Sub frmFacturasSinVtos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call objFunciones.InicializaForm(Me, "")
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm = True Then
            Call objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If
        objSlueGrid.CargarFormasPago(slueformaPagoView, slueformaPago)
        ' All document-type buttons of the shared control start hidden; rgOptions_Click shows one
        ' of the two invoice buttons afterwards.
        CtlDocumentosII1.nbPreV.Visible = False
        CtlDocumentosII1.nbPedV.Visible = False
        CtlDocumentosII1.nbAlbV.Visible = False
        CtlDocumentosII1.nbFacV.Visible = False
        CtlDocumentosII1.nbPreC.Visible = False
        CtlDocumentosII1.nbPedC.Visible = False
        CtlDocumentosII1.nbAlbC.Visible = False
        CtlDocumentosII1.nbFacC.Visible = False
        CtlDocumentosII1.chkArchivados.Visible = False
        PanelControl1.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the grid behind the progress panel while it queries, and shows the grid again on every
    ''' exit path.
    ''' </summary>
    Private Sub CargarFacturas(ByVal bTodos As Boolean)
        Dim sFiltro As String
        Dim sfecha As String
        Dim sCliente As String
        Dim sFormaPago As String
        Dim sFiltroTotal As String

        CtlDocumentosII1.Visible = False
        ProgressPanel1.Visible = True

        ' For any index other than 0 or 1, the fields keep the values from the previous load.
        Select Case rgOptions.SelectedIndex
            Case 0
                sTabla = "FacClientes"
                sTablaCon = "ConFacClientes"
                sCliPro = "Clientes"
                sVtosCliPro = "VtosClientes"
                sNomCampoCliPro = "numCdCliente"
                sNomCampoCliProFac = "numCdCliente"
                sCampoNombre = "strNomCliente"
                sGrupoFormato = "Facturas de Ventas"
            Case 1
                sTabla = "FacProveedores"
                sTablaCon = "ConFacProveedores"
                sCliPro = "Proveedores"
                sVtosCliPro = "VtosProveedores"
                sNomCampoCliPro = "numCdProveedor"
                ' The supplier code is named numCdProvedor in the invoice table but numCdProveedor
                ' in the suppliers table. cmdGenerar_Click uses sNomCampoCliProFac for invoice
                ' lookups and sNomCampoCliPro for master lookups.
                sNomCampoCliProFac = "numCdProvedor"
                sCampoNombre = "strNomProve"
                sGrupoFormato = "Facturas de Compras"
        End Select

        ' A date condition is added only when both editors hold valid dates; if either one is
        ' empty, the date range is ignored.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final")
                CtlDocumentosII1.Visible = True
                ProgressPanel1.Visible = False
                Exit Sub
            End If
            ' Both ends are inclusive and formatted as dd/MM/yyyy text literals. The bolRecibos =
            ' 0 clause is already part of this fragment, so the payment branch below only appends
            ' to it.
            sfecha = (sTabla + ".fecFecha" & ">= '") + Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTabla + ".fecFecha" & "<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND bolRecibos = 0 "
            sFiltroTotal = sfecha
        Else ' TODAS LAS FACTURAS
            bTodos = True
        End If
        'FORMA DE PAGO
        If slueformaPago.Text <> "" Then
            ' Without both dates sfecha stays Nothing, which VB compares equal to "", so the
            ' payment method and the bolRecibos condition become the whole filter.
            If sfecha = "" Then
                ' Example: with payment method 3 and no dates, the filter becomes
                ' "FacClientes.numCdFormaPago=3 AND bolRecibos = 0 ".
                sFiltroTotal = sTabla + ".numCdFormaPago=" & slueformaPago.EditValue & " AND bolRecibos = 0 "
            Else
                sFiltroTotal = sFiltroTotal & " AND " + sTabla + ".numCdFormaPago=" & slueformaPago.EditValue
            End If
        End If


        'Filtro Normal
        sFiltro = sFiltroTotal
        ' WHERE is prefixed only when a condition exists. An empty filter falls through to the
        ' per-type default below.
        If sFiltroTotal <> "" Then sFiltroTotal = " WHERE " & sFiltroTotal

        CtlDocumentosII1.BandedGridView1.OptionsBehavior.Editable = True

        CtlDocumentosII1.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        CtlDocumentosII1.cmdIncluirVinculos.Appearance.ForeColor = Color.White

        Select Case rgOptions.SelectedIndex
            Case 0
                ' With neither dates nor a payment method, the load is still limited to invoices
                ' without due dates.
                If sFiltroTotal = "" Then sFiltroTotal = " WHERE FacClientes.bolRecibos = 0 "
                CtlDocumentosII1.sFiltro = sFiltroTotal
                CtlDocumentosII1.FacturaV()

            Case 1
                If sFiltroTotal = "" Then sFiltroTotal = " WHERE FacProveedores.bolRecibos = 0 "
                CtlDocumentosII1.sFiltro = sFiltroTotal
                CtlDocumentosII1.FacturaC()

        End Select
        CtlDocumentosII1.cmdSoloPend.Visible = False
        CtlDocumentosII1.cmdIncluirVinculos.Visible = False

        GridCheckGroup = New GridCheckMarksSelection(CtlDocumentosII1.BandedGridView1)
        ' Groups the rows by customer or supplier name (sCampoNombre) and expands every group so
        ' all invoices can be ticked.
        objFunciones.CrearGrupoGRID(CtlDocumentosII1.GridControl, CtlDocumentosII1.BandedGridView1, sCampoNombre, True, 1)
        CtlDocumentosII1.BandedGridView1.ExpandAllGroups()

        CtlDocumentosII1.Visible = True
        ProgressPanel1.Visible = False
    End Sub

    Private Sub cmdGenerar_Click(sender As Object, e As EventArgs) Handles cmdGenerar.Click
        Dim intDiasCobro1 As Integer
        Dim intDiasCobro2 As Integer
        Dim strMesN As String
        Dim lngCdcliPro As Long
        Dim bytMesNoCob As Byte
        Dim icdCtaBanco As Integer
        Dim strRegiIva As String
        Dim sngImpRecFinanciero As Single
        Dim sngImpRetencion As Single
        Dim intTipoIva As Integer
        Dim bUtilPre As Boolean

        ' Asks for confirmation first and stops if the grid is empty, before any wait form or
        ' panel change.
        Dim mbres As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Generar los Vencimientos?", , True, , , )
        If mbres = MsgBoxResult.No Then Exit Sub
        If CtlDocumentosII1.BandedGridView1.RowCount = 0 Then
            objMsgBoxVoz.Show("No se han Encontrado Facturas")
            Exit Sub
        End If
        AbrirFrmEspere()
        ProgressPanel1.Visible = True
        PanelControl1.Visible = False
        CtlDocumentosII1.Visible = False
        ' Iterates data rows only, using index i as the row handle. Rows that are not ticked, or
        ' that have no invoice number, are skipped.
        For i = 0 To CtlDocumentosII1.BandedGridView1.DataRowCount - 1
            If CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "bolSelected") = True Then
                If CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura") <> "" Then
                    ' Each Vinculo call re-reads one column of the invoice table by invoice
                    ' number. The customer or supplier code found here then keys the master-table
                    ' lookups for the collection days and the no-collection month.
                    lngCdcliPro = objFunciones.Vinculo(sTabla, sNomCampoCliProFac, "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    icdCtaBanco = objFunciones.Vinculo(sTabla, "numCdCtaBancaria", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    strRegiIva = objFunciones.Vinculo(sTabla, "strRegiIva", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    sngImpRecFinanciero = objFunciones.Vinculo(sTabla, "numImpRecFin", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    intTipoIva = objFunciones.Vinculo(sTabla, "numTipoIva", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    bUtilPre = objFunciones.Vinculo(sTabla, "bolUtilPREesp", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    ' The retention amount is read only for sales; for purchases sngImpRetencion
                    ' is never assigned and stays 0.
                    If sTabla = "FacClientes" Then sngImpRetencion = objFunciones.Vinculo(sTabla, "numImpRectencion", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), 1, 0, "")
                    intDiasCobro1 = objFunciones.Vinculo(sCliPro, "numDiasCobro1", sNomCampoCliPro, lngCdcliPro, 0, 0, "")
                    intDiasCobro2 = objFunciones.Vinculo(sCliPro, "numDiasCobro2", sNomCampoCliPro, lngCdcliPro, 0, 0, "")
                    strMesN = objFunciones.Vinculo(sCliPro, "strMesNcobro", sNomCampoCliPro, lngCdcliPro, 0, 1, "")
                    ' An empty month becomes "00-Ninguno". Only the first two characters are
                    ' converted to Byte below, so this case yields 0.
                    If strMesN = "" Then strMesN = "00-Ninguno"
                    ' The due-date table name comes from the stored sVtosCliPro. The payment
                    ' method, total, date, name and invoice number come from the grid row, and the
                    ' rest comes from the lookups above.
                    Call GeneraVencimientos(sVtosCliPro, CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numCdFormaPago"), Integer), intDiasCobro1, intDiasCobro2, CType(Strings.Left(strMesN, 2), Byte), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), String), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numTotalFactura"), Single), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "fecFecha"), Date), lngCdcliPro, CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, sCampoNombre), String), icdCtaBanco)
                    If sTabla = "FacClientes" Then
                        ' When bolUtilPREesp is set, the PreEsp variant receives only the invoice
                        ' number. Otherwise the full fiscal values are passed, including the row's
                        ' prompt-payment discount and carriage.
                        If bUtilPre = True Then
                            Call AsientoFacturaVentaPreEsp(CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), String))
                        Else
                            Call AsientoFacturaVenta(CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), String), lngCdcliPro, CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, sCampoNombre), String), intTipoIva, strRegiIva, sngImpRetencion, sngImpRecFinanciero, CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numDescuentoPP"), Single), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "fecFecha"), Date), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numPortes"), Single))
                        End If
                    Else
                        If bUtilPre = True Then
                            Call AsientoFacturaCompraPreEsp(CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), String))
                        Else
                            Call AsientoFacturaCompra(CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), String), lngCdcliPro, CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, sCampoNombre), String), intTipoIva, strRegiIva, sngImpRetencion, sngImpRecFinanciero, CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numDescuentoPP"), Single), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "fecFecha"), Date), CType(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numPortes"), Single))
                        End If
                    End If
                    ' Runs after both generation calls, with embedded single quotes doubled.
                    ' Setting the flag drops the invoice from the reload at the end of this
                    ' handler; if an earlier call throws, the flag is not set.
                    objFunciones.ExecuteSql("UPDATE " & sTabla & " SET bolRecibos=1 WHERE strNumFactura='" & Replace(Convert.ToString(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura")), "'", "''") & "'")
                End If
            End If
        Next
        ' ProgressPanel1 stays visible here and is hidden at the end of CargarFacturas.
        PanelControl1.Visible = True
        CtlDocumentosII1.Visible = True
        CerrarFrmEspere()
        CargarFacturas(False)
    End Sub



    Private Sub frmFacturasSinVtos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' sTabla is empty if no load happened. Otherwise the temporary selection flag is cleared
        ' on every row of the last table loaded.
        If sTabla <> "" Then
            objFunciones.ExecuteSql("UPDATE " & sTabla & " SET bolSelFacSinVtosTemp=0")
        End If

    End Sub

    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click
        CargarFacturas(False)
    End Sub

    Private Sub cmdComprobar_Click(sender As Object, e As EventArgs) Handles cmdComprobar.Click
        ' The button is hidden after one run and shown again by rgOptions_Click, so the check runs
        ' once per option change.
        Call Control()
        cmdComprobar.Visible = False
    End Sub

    ''' <summary>
    ''' For each invoice with bolRecibos = 0, looks up its number in the matching due-date table and
    ''' sets the flag to 1 when a match comes back non-empty. Table names are literal here, so the
    ''' check works before any load.
    ''' </summary>
    Private Sub Control()
        Dim sSQL As String
        Dim dSrow As DataRow
        Dim dt As DataTable
        Dim sFactura As String

        AbrirFrmEspere()
        CtlDocumentosII1.Visible = False
        ProgressPanel1.Visible = True
        Select Case rgOptions.SelectedIndex
            Case 0
                sSQL = "SELECT strNumFactura FROM FacClientes WHERE bolRecibos=0"
                dt = objFunciones.LlenarDataTable(sSQL)
                If dt.Rows.Count > 0 Then
                    For Each dSrow In dt.Rows
                        sFactura = objFunciones.Vinculo("VtosClientes", "strNumFactura", "strNumFactura", dSrow.Item("strNumFactura"), 1, 1, "")
                        If sFactura <> "" Then
                            sSQL = "UPDATE FacClientes SET bolRecibos=1 WHERE strNumFactura='" & Replace(Convert.ToString(dSrow.Item("strNumFactura")), "'", "''") & "'"
                            objFunciones.ExecuteSql(sSQL)
                        Else
                        End If
                    Next
                End If
            Case 1
                sSQL = "SELECT strNumFactura FROM FacProveedores WHERE bolRecibos=0"
                dt = objFunciones.LlenarDataTable(sSQL)
                If dt.Rows.Count > 0 Then
                    For Each dSrow In dt.Rows
                        sFactura = objFunciones.Vinculo("VtosProveedores", "strNumFactura", "strNumFactura", dSrow.Item("strNumFactura"), 1, 1, "")
                        If sFactura <> "" Then
                            sSQL = "UPDATE FacProveedores SET bolRecibos=1 WHERE strNumFactura='" & Replace(Convert.ToString(dSrow.Item("strNumFactura")), "'", "''") & "'"
                            objFunciones.ExecuteSql(sSQL)
                        Else
                        End If
                    Next
                End If
        End Select
        CerrarFrmEspere()
        ' Reloads the list so invoices just flagged disappear from it.
        CargarFacturas(True)
        PanelControl1.Visible = True
        CtlDocumentosII1.Visible = True
        ProgressPanel1.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the grid until the next load, because the stored table names may no longer match the
    ''' chosen option. For index 0 it shows nbFacC and hides nbFacV; for any other index it does the
    ''' reverse.
    ''' </summary>
    Private Sub rgOptions_Click(sender As Object, e As EventArgs) Handles rgOptions.Click
        cmdComprobar.Visible = True
        CtlDocumentosII1.Visible = False
        If rgOptions.SelectedIndex = 0 Then
            CtlDocumentosII1.nbFacV.Visible = False
            CtlDocumentosII1.nbFacC.Visible = True
        Else
            CtlDocumentosII1.nbFacV.Visible = True
            CtlDocumentosII1.nbFacC.Visible = False
        End If
    End Sub
End Class
