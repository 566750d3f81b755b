' Splits one quote into two customer sales invoices whose taxable bases must add up to the quote
' total. Load fills the client and series lookups, halves the total between the two amount boxes,
' and checks FacClientes for an invoice already linked to the quote; if one exists, the first half
' is locked to that invoice. The two TextChanged handlers keep the amounts complementary once
' bInicio is set. On confirmation, CrearFacDePresu validates every input and calls
' CrearCabeceraFactura once or twice. Each call writes lines, header, totals, due dates and the
' ledger entry, then links quote and invoice both ways.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm2FactuPresu

    ''' <summary>
    ''' Stays False until Load has set the default halves, so the TextChanged handlers ignore those
    ''' first assignments.
    ''' </summary>
    Private bInicio As Boolean
    ''' <summary>
    ''' Must be set by the caller before Load runs, because it preselects both clients.
    ''' CrearFacDePresu overwrites it before each invoice, and CrearCabeceraFactura reads it for the
    ''' header and client lookup.
    ''' </summary>
    Public nNumCdCli As Long
    ''' <summary>
    ''' Holds the number of the invoice being built, shared by every insert and update in
    ''' CrearCabeceraFactura.
    ''' </summary>
    Private sNFactura As String
    ''' <summary>
    ''' Set by the caller and written to each invoice header as numIdEvento.
    ''' </summary>
    Public nIdEvento As Integer

    Private Sub frm2FactuPresu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sSql As String
        Dim dtTablaCli As DataTable
        Dim rowCliFac As DataRow

        ' The total is captured before the client lookups load and written back afterwards, so it
        ' is the same value after both CargarCliPro calls.
        Dim importeTotal As Single = CType(txtImporteTotal.EditValue, Single)

        objSlueGrid.CargarCliPro(slueNombre1View, slueNombre1, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarCliPro(slueNombre2View, slueNombre2, "Clientes", "numCdCliente", False)
        txtImporteTotal.EditValue = importeTotal


        ' Text is filled from the label first, then EditValue selects the client row by key.
        slueNombre1.Text = lblCliente.Text
        slueNombre2.Text = lblCliente.Text

        slueNombre1.EditValue = nNumCdCli
        slueNombre2.EditValue = nNumCdCli

        ' Both series lookups list only series flagged for rental.
        objSlueGrid.CargarSeries("SeriesCli", slueSerie1View, slueSerie1, " WHERE bolAlquiler=1 ")
        objSlueGrid.CargarSeries("SeriesCli", slueSerie2View, slueSerie2, " WHERE bolAlquiler=1 ")

        slueSerie1.EditValue = "A"
        slueSerie2.EditValue = "A"

        ' Default split is an even half, e.g. 1000 gives 500 and 500. bInicio is still False here,
        ' so neither handler recomputes the other box.
        txtBi1.EditValue = txtImporteTotal.EditValue / 2
        txtBi2.EditValue = txtImporteTotal.EditValue / 2

        ' Set before the existing-invoice check, so the assignment below does trigger the
        ' handlers.
        bInicio = True

        ' Finds an invoice already linked to this quote, which CrearCabeceraFactura does at its
        ' end. If one is found, the first half of the split counts as invoiced.
        sSql = "SELECT strSerie,strNumFactura, strNomCliente, fecFecha, strNumPresupuesto, numTotalImporte FROM FacClientes WHERE strNumPresupuesto='" & txtNumPresu.Text.Replace("'", "''") & "'"

        dtTablaCli = objFunciones.LlenarDataTable(sSql)

        If dtTablaCli.Rows.Count > 0 Then
            rowCliFac = dtTablaCli.Rows(0)

            txtBi1.Enabled = False
            ' Example: total 1000 and existing invoice base 400 give txtBi2 = 600. Panel1 is still
            ' enabled at this point, so txtBi2_TextChanged then sets txtBi1 to 1000 - 600 = 400.
            txtBi2.EditValue = txtImporteTotal.EditValue - rowCliFac.Item("numTotalImporte")
            slueNombre1.Text = rowCliFac.Item("strNomCliente")
            dtFecha1.EditValue = rowCliFac.Item("fecFecha")
            txtLineaDetalle1.Text = "Consulte la Factura " & rowCliFac.Item("strNumFactura")
            slueSerie1.Text = rowCliFac.Item("strSerie")
            ' Disabling Panel1 marks the first invoice as done. CrearFacDePresu then creates only
            ' the second invoice, and txtBi2_TextChanged stops rewriting txtBi1.
            Panel1.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Runs the checks in order. The first failure shows a message, moves the user to the offending
    ''' control and aborts, so nothing is written unless every check and the final confirmation
    ''' pass.
    ''' </summary>
    Private Sub CrearFacDePresu()
        Dim respuesta As MsgBoxResult

        If slueSerie1.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Serie", False, False, False, "", "")
            slueSerie1.ShowPopup()
            Exit Sub
        End If

        If slueSerie2.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Serie", False, False, False, "", "")
            slueSerie2.ShowPopup()
            Exit Sub
        End If

        ' A client counts as chosen only when the typed text is non-empty and the EditValue key
        ' matches a row in the lookup. The row is read again below to get numCdCliente.
        If slueNombre1.Text = "" OrElse slueNombre1.Properties.GetRowByKeyValue(slueNombre1.EditValue) Is Nothing Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre1.ShowPopup()
            Exit Sub
        End If

        If slueNombre2.Text = "" OrElse slueNombre2.Properties.GetRowByKeyValue(slueNombre2.EditValue) Is Nothing Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre2.ShowPopup()
            Exit Sub
        End If

        If txtBi1.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible de la Primera Factura", False, False, False, "", "")
            txtBi1.Focus()
            Exit Sub
        End If

        If txtBi2.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible de la Segunda Factura", False, False, False, "", "")
            txtBi2.Focus()
            Exit Sub
        End If

        If Not IsDate(dtFecha1.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Factura", False, False, False, "", "")
            dtFecha1.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtFecha2.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Factura", False, False, False, "", "")
            dtFecha2.ShowPopup()
            Exit Sub
        End If

        If txtLineaDetalle1.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Descripcion de la Línea de Detalle que incluirá el Importe de la Factura", False, False, False, "", "")
            txtLineaDetalle1.Focus()
            Exit Sub
        End If

        If txtLineaDetalle2.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Descripcion de la Línea de Detalle que incluirá el Importe de la Factura", False, False, False, "", "")
            txtLineaDetalle2.Focus()
            Exit Sub
        End If

        ' Two separate checks give different messages. A sum above the total is caught here; any
        ' other mismatch, such as 1000 total with 400 + 500, is caught by the next check.
        If txtBi1.EditValue + txtBi2.EditValue > txtImporteTotal.EditValue Then
            objMsgBoxVoz.Show("La Suma de las Facturas no puede superar el Importe Total del Presupuesto", False, False, False, "", "")
            txtBi2.Focus()
            Exit Sub
        End If

        If txtBi1.EditValue + txtBi2.EditValue <> txtImporteTotal.EditValue Then
            objMsgBoxVoz.Show("La Suma de las Facturas debe ser igual al Importe Total del Presupuesto", False, False, False, "", "")
            txtBi2.Focus()
            Exit Sub
        End If

        ' Answering No leaves both the form and the database untouched.
        respuesta = objMsgBoxVoz.Show("¿Desea Iniciar el Proceso de Facturación?", False, True, False, "", "")
        If respuesta = MsgBoxResult.No Then Exit Sub

        If Panel1.Enabled = True Then
            ' CrearCabeceraFactura reads the nNumCdCli field, so it is reset from the chosen
            ' client's row before each invoice.
            nNumCdCli = slueNombre1.Properties.GetRowByKeyValue(slueNombre1.EditValue)("numCdCliente")
            CrearCabeceraFactura(dtFecha1.EditValue, txtLineaDetalle1.Text, txtBi1.EditValue, slueSerie1.Text)
        End If
        ' The second invoice is always created. Its client replaces the one used for the first.
        nNumCdCli = slueNombre2.Properties.GetRowByKeyValue(slueNombre2.EditValue)("numCdCliente")
        CrearCabeceraFactura(dtFecha2.EditValue, txtLineaDetalle2.Text, txtBi2.EditValue, slueSerie2.Text)
        ' The form closes only after both calls have finished.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds one complete sales invoice. The quote's lines are copied at price zero, and one extra
    ''' line carries the whole amount nPrecio. After the header, totals are recalculated from the
    ''' stored lines, then due dates and the ledger entry are generated.
    ''' </summary>
    Private Sub CrearCabeceraFactura(ByVal Fecha As Date, ByVal sDescri As String, ByVal nPrecio As Single, ByVal sSerie As String)
        Dim strSql As String
        Dim strCampos As String
        Dim strValores As String
        Dim strCamposLin As String
        Dim strValoresLin As String
        Dim nNumeroL As Long
        Dim rowPre As DataRow
        Dim dtTablaPre As DataTable

        Dim rowCli As DataRow
        Dim dtTablaCli As DataTable

        Dim ctlIvaTotales As ctlResumenIva

        ' The counter key combines the current year with the series, so numbering is per year and
        ' series. ComponerNumeroDoc then builds the final document number from series, year and
        ' counter.
        sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now), sSerie)
        sNFactura = objFunciones.ComponerNumeroDoc(sSerie, Year(Now), sNFactura)

        '//GRABAR LINEAS//
        strSql = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & txtNumPresu.Text.Replace("'", "''") & "'"
        dtTablaPre = objFunciones.LlenarDataTable(strSql)

        ' A quote with no lines still produces an invoice containing only the amount line.
        If dtTablaPre.Rows.Count > 0 Then
            rowPre = dtTablaPre.Rows(0)

            ' Each quote line gets a fresh value from the shared line counter. That value is used
            ' both as the line id and as its line number within the document.
            For Each rowPre In dtTablaPre.Rows
                '//GRABAR LINEAS//
                nNumeroL = objFunciones.Contador("ContadorLineasDocs", "A")

                strCamposLin = "nIdConFacCliente"
                strValoresLin = nNumeroL
                strCamposLin = strCamposLin & ",strNumFactura"
                strValoresLin = strValoresLin & ",'" & Replace(sNFactura, "'", "''") & "'"
                strCamposLin = strCamposLin & ",nNumLineaDocumento"
                strValoresLin = strValoresLin & "," & nNumeroL
                strCamposLin = strCamposLin & ",strReferencia"
                strValoresLin = strValoresLin & ",'" & Replace(objFunciones.QuitarNulo(rowPre("strReferencia")), "'", "''") & "'"
                strCamposLin = strCamposLin & ",strDescripcion"
                strValoresLin = strValoresLin & ",'" & objFunciones.CaracterNoValido(rowPre("strDescripcion")) & "'"
                strCamposLin = strCamposLin & ",numCdAlmacen"
                strValoresLin = strValoresLin & "," & objFunciones.QuitarNuloN(rowPre("numCdAlmacen"))
                strCamposLin = strCamposLin & ",numCantidad"
                strValoresLin = strValoresLin & "," & objFunciones.PuntosXComas(CType(rowPre("numCantidad"), Single), False)
                strCamposLin = strCamposLin & ",numPrecio"
                ' Copied lines are priced at zero with VAT type 21, so the invoice amount comes
                ' only from the amount line written after this loop.
                strValoresLin = strValoresLin & ",0"
                strCamposLin = strCamposLin & ",numTipoIVA"
                strValoresLin = strValoresLin & ",21"
                ' Rental companies also copy days and coefficient. Start and end dates are copied
                ' only when they hold a valid date, and the column is otherwise left out of the
                ' insert.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                    strCamposLin = strCamposLin & ",numDiasAlq"
                    strValoresLin = strValoresLin & "," & objFunciones.PuntosXComas(rowPre("numDiasAlq"), False)
                    strCamposLin = strCamposLin & ",numCoeficiente"
                    strValoresLin = strValoresLin & "," & objFunciones.PuntosXComas(rowPre("numCoeficiente"), False)

                    If IsDate(rowPre("fecFechaInicio")) Then
                        strCamposLin = strCamposLin & ",fecFechaInicio"
                        strValoresLin = strValoresLin & ",'" & Format(rowPre("fecFechaInicio"), "dd/MM/yyyy") & "'"
                    End If
                    If IsDate(rowPre("fecFechaFin")) Then
                        strCamposLin = strCamposLin & ",fecFechaFin"
                        strValoresLin = strValoresLin & ",'" & Format(rowPre("fecFechaFin"), "dd/MM/yyyy") & "'"
                    End If
                End If

                strSql = "INSERT INTO ConFacClientes (" & strCamposLin & ") VALUES (" & strValoresLin & ")"

                objFunciones.ExecuteSql(strSql)
            Next rowPre
        End If

        '//GRABAR LINEA TITULO//
        nNumeroL = objFunciones.Contador("ContadorLineasDocs", "A")

        strCamposLin = "nIdConFacCliente"
        strValoresLin = nNumeroL
        strCamposLin = strCamposLin & ",strNumFactura"
        strValoresLin = strValoresLin & ",'" & Replace(sNFactura, "'", "''") & "'"
        strCamposLin = strCamposLin & ",nNumLineaDocumento"
        strValoresLin = strValoresLin & "," & nNumeroL
        strCamposLin = strCamposLin & ",strReferencia"
        ' Reference '.', warehouse 1 and quantity 1 make this line's base equal to nPrecio.
        ' Example: nPrecio 500 gives a base of 500 on this line.
        strValoresLin = strValoresLin & ",'.'"
        strCamposLin = strCamposLin & ",strDescripcion"
        strValoresLin = strValoresLin & ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        strCamposLin = strCamposLin & ",numCdAlmacen"
        strValoresLin = strValoresLin & ",1"
        strCamposLin = strCamposLin & ",numCantidad"
        strValoresLin = strValoresLin & ",1"
        strCamposLin = strCamposLin & ",numPrecio"
        strValoresLin = strValoresLin & "," & objFunciones.PuntosXComas(nPrecio, False)
        strCamposLin = strCamposLin & ",numTipoIVA"
        strValoresLin = strValoresLin & ",21"
        ' For rentals, days and coefficient are 1, and both start and end dates are the invoice
        ' date.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            strCamposLin = strCamposLin & ",numDiasAlq"
            strValoresLin = strValoresLin & ",1"
            strCamposLin = strCamposLin & ",numCoeficiente"
            strValoresLin = strValoresLin & ",1"

            strCamposLin = strCamposLin & ",fecFechaInicio"
            strValoresLin = strValoresLin & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
            strCamposLin = strCamposLin & ",fecFechaFin"
            strValoresLin = strValoresLin & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        End If

        strSql = "INSERT INTO ConFacClientes (" & strCamposLin & ") VALUES (" & strValoresLin & ")"

        objFunciones.ExecuteSql(strSql)


        '//GRABAR CABECERA//
        strCampos = "strNumFactura"
        strValores = "'" & Replace(objFunciones.QuitarNulo(sNFactura), "'", "''") & "'"
        ' The invoice, request and delivery dates all use the same date.
        strCampos = strCampos & ",fecFecha"
        strValores = strValores & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",fecFechaSolicitud"
        strValores = strValores & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",fecFechaEntrega"
        strValores = strValores & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",strSerie"
        strValores = strValores & ",'" & Replace(sSerie, "'", "''") & "'"
        strCampos = strCampos & ",numCdCliente"
        strValores = strValores & "," & nNumCdCli
        strCampos = strCampos & ",strObserva"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        strCampos = strCampos & ",numIdEvento"
        strValores = strValores & "," & objFunciones.QuitarNuloN(nIdEvento)


        ' Client data such as payment method, VAT regime, address and bank account is added only
        ' when the client row exists. Due dates and the ledger entry below also read from rowCli.
        strSql = "SELECT * FROM Clientes WHERE numCdCliente=" & nNumCdCli
        dtTablaCli = objFunciones.LlenarDataTable(strSql)

        If dtTablaCli.Rows.Count > 0 Then
            rowCli = dtTablaCli.Rows(0)

            strCampos = strCampos & ",numCdRepresentante"
            strValores = strValores & "," & objFunciones.QuitarNuloN(rowCli.Item("numCdRepresentante"))
            strCampos = strCampos & ",numCdFormaPago"
            strValores = strValores & "," & objFunciones.QuitarNuloN(rowCli.Item("numCdFormaPago"))
            strCampos = strCampos & ",numCdTransportista"
            strValores = strValores & "," & objFunciones.QuitarNuloN(rowCli.Item("numCdTransportista"))
            strCampos = strCampos & ",strRegiIva"
            strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(rowCli.Item("strRegiIva")), "'", "''") & "'"
            strCampos = strCampos & ",numTipoIva"
            strValores = strValores & "," & objFunciones.PuntosXComas(rowCli.Item("numTipoIva"), False)
            strCampos = strCampos & ",bolAlquiler"
            ' CLng turns the rental flag into a number; in VB, True gives -1 and False gives 0.
            strValores = strValores & "," & CLng(objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler)
            strCampos = strCampos & ",numIdDomEnvio"
            strValores = strValores & "," & objFunciones.PuntosXComas(rowCli.Item("numCdDomiEnvio"), False)
            strCampos = strCampos & ",strDomicilio"
            ' The address is stored as one text joining street, postcode, town, province and
            ' country with " - ".
            strValores = strValores & ",'" & Replace(rowCli.Item("strDomici") & " - " & rowCli.Item("strCodPos") & " - " & rowCli.Item("strPoblaci") & " - " & rowCli.Item("strProvinc") & " - " & rowCli.Item("strPais"), "'", "''") & "'"
            strCampos = strCampos & ",numCdCtaBancaria"
            strValores = strValores & "," & objFunciones.QuitarNuloN(rowCli.Item("numCdCtaBancaria"))
            strCampos = strCampos & ",strNomCliente"
            strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(rowCli.Item("strNombre")), "'", "''") & "'"
            strCampos = strCampos & ",numTarifa"
            strValores = strValores & "," & objFunciones.PuntosXComas(rowCli.Item("numTarifa"), False)
            strCampos = strCampos & ",Hora"
            ' Hora records the current time, not the invoice date.
            strValores = strValores & ",'" & Format(Now, "HH:mm") & "'"
            strCampos = strCampos & ",bolMonoIva"
            strValores = strValores & "," & CType(rowCli.Item("bolMonoIva"), Long)
            strCampos = strCampos & ",strNifCif"
            strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(rowCli.Item("strNif")), "'", "''") & "'"
            strCampos = strCampos & ",strIdOperario"
            strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            strCampos = strCampos & ",strBancoCobro"
            strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(rowCli.Item("strBancoCobro")), "'", "''") & "'"

        End If

        strSql = "INSERT INTO FacClientes (" & strCampos & ") VALUES (" & strValores & ")"

        objFunciones.ExecuteSql(strSql)

        '//RECALCULAMOS ARTICULOS//
        strSql = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(sNFactura, "'", "''") & "'"
        ' Prices are recalculated on the lines just stored, which are found by invoice number.
        RecalcularPrecios(strSql, "strNumFactura", "nIdConFacCliente", sNFactura, "ConFacClientes", objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler, "numPrecio", False)

        '//RECALCUAR CABECERA//
        ctlIvaTotales = New ctlResumenIva
        ' ctlResumenIva works out the totals from the header and line tables. The control is
        ' created only to compute values, and the following UPDATE copies its gross, base, VAT and
        ' total figures into the header.
        ctlIvaTotales.CalcularResumenIva("numTotalFactura", "Fac Ven", sNFactura, "FacClientes", "ConFacClientes", "strNumFactura", 0, False, 0, 0, 0, 0, False, "numPrecio", 0, 0, 0, False, 0)

        strSql = "UPDATE FacClientes SET numImpBruto=" & objFunciones.PuntosXComas(ctlIvaTotales.TotalBruto, False) & ", numTotalImporte=" & objFunciones.PuntosXComas(ctlIvaTotales.BaseImponible, False) & ", numTotalIva=" & objFunciones.PuntosXComas(ctlIvaTotales.TotalIva, False) & ", numTotalFactura=" & objFunciones.PuntosXComas(ctlIvaTotales.TotalDocumento, False) & " WHERE strNumFactura='" & Replace(sNFactura, "'", "''") & "'"
        objFunciones.ExecuteSql(strSql)


        '//VENCIMIENTOS//
        GeneraVencimientos("VtosClientes", objFunciones.QuitarNuloN(rowCli.Item("numCdFormaPago")), 0, 0, 0, sNFactura, ctlIvaTotales.TotalDocumento, Fecha, nNumCdCli, objFunciones.QuitarNulo(rowCli.Item("strNombre")), objFunciones.QuitarNuloN(rowCli.Item("numCdCtaBancaria")))

        '//ASIENTO CONTABLE//
        AsientoFacturaVenta(sNFactura, nNumCdCli, objFunciones.QuitarNulo(rowCli.Item("strNombre")), objFunciones.PuntosXComas(rowCli.Item("numTipoIva"), False), objFunciones.QuitarNulo(rowCli.Item("strRegiIva")), ctlIvaTotales.txtImpRetencion.EditValue, ctlIvaTotales.txtImpRecargoFin.EditValue, ctlIvaTotales.txtImpDtoComer.EditValue, Fecha, ctlIvaTotales.Portes)

        ' When two invoices are created, the second call overwrites this field, so the quote ends
        ' up holding the second invoice's number.
        strSql = "UPDATE PreClientes SET strNumFactura='" & Replace(sNFactura, "'", "''") & "' WHERE strNumPresupuesto='" & txtNumPresu.Text.Replace("'", "''") & "'"
        objFunciones.ExecuteSql(strSql)

        ' This link lets the Load query find the invoice the next time the quote is opened.
        strSql = "UPDATE FacClientes SET strNumPresupuesto='" & txtNumPresu.Text.Replace("'", "''") & "' WHERE strNumFactura='" & Replace(sNFactura, "'", "''") & "'"
        objFunciones.ExecuteSql(strSql)


    End Sub

    ''' <summary>
    ''' Keeps txtBi2 equal to the total minus txtBi1. Example: total 1000 and txtBi1 300 give txtBi2
    ''' 700. That change fires txtBi2_TextChanged, which sets txtBi1 back to 1000 - 700 = 300, the
    ''' same value, so the loop stops there.
    ''' </summary>
    Private Sub txtBi1_TextChanged(sender As Object, e As EventArgs) Handles txtBi1.TextChanged

        If bInicio = False Then Exit Sub

        ' An empty box is treated as 0, so the subtraction below always has a number.
        If txtBi1.Text = "" Then
            txtBi1.EditValue = 0
        End If

        ' With a zero total there is nothing to split, and the other box is left as it is.
        If txtImporteTotal.EditValue <> 0 Then
            txtBi2.EditValue = txtImporteTotal.EditValue - txtBi1.EditValue
        End If
    End Sub

    Private Sub txtBi2_TextChanged(sender As Object, e As EventArgs) Handles txtBi2.TextChanged

        If bInicio = False Then Exit Sub

        If txtBi2.Text = "" Then
            txtBi2.EditValue = 0
        End If

        ' Once the first invoice exists, its amount is fixed and only txtBi2 can be edited.
        If Panel1.Enabled = False Then
            Exit Sub
        End If

        If txtImporteTotal.EditValue <> 0 Then
            txtBi1.EditValue = txtImporteTotal.EditValue - txtBi2.EditValue
        End If
    End Sub

    ''' <summary>
    ''' The button only starts validation. CrearFacDePresu decides whether any invoice is written.
    ''' </summary>
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        CrearFacDePresu()
    End Sub

End Class
