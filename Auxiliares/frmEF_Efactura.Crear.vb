' Builds one Facturae 3.2 electronic-invoice XML file per invoice header row. Seller, buyer,
' administrative-centre and bank data come from the form's text boxes, while amounts and lines
' come from the database. Crear first checks that the Fiscal, Pagador and Receptor numbers are
' filled in and asks for confirmation. It then queries the header table named by sTabla and, for
' each row found, writes the file header, the parties, the totals, one line element per row of the
' Con-prefixed line table and a single payment installment. The form closes after all rows are
' written. The smaller methods turn an emptied centre-number box red and reload bank data when a
' bank is picked.
Imports Funciones
Imports System.ComponentModel
Imports System.IO
Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Relies on sTabla, sNombreCampo, sNombreCampoTotal and sNumDocumento being set elsewhere in
    ''' the class before it runs. It returns without touching the database when a centre number is
    ''' empty or the user declines.
    ''' </summary>
    Private Sub Crear()
        ' The checks run in the order Fiscal, Pagador, Receptor and exit at the first failure, so
        ' each call reports only one missing centre.
        If txtNumeroF.Text = "" Then
            objMsgBoxVoz.Show("No se ha encontrado un Fiscal", False, False, False, "", "")
            Exit Sub
        End If
        If txtNumeroP.Text = "" Then
            objMsgBoxVoz.Show("No se ha encontrado un Pagador", False, False, False, "", "")
            Exit Sub
        End If
        If txtNumeroR.Text = "" Then
            objMsgBoxVoz.Show("No se ha encontrado un Receptor", False, False, False, "", "")
            Exit Sub
        End If

        ' Any answer other than Yes, including dismissing the dialog, leaves before any query or
        ' file is created.
        Dim result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Convertir a XML la Facturas Seleccionada?", False, True, False, "", "")
        If Not result = MsgBoxResult.Yes Then Exit Sub

        ' DQ is a double-quote character, used to quote the attribute values in the XML prolog and
        ' the root element.
        Dim DQ As Char = """"c
        Dim SW As StreamWriter
        Dim sSQL As String
        Dim dtFacturas As DataTable
        Dim drFactura As DataRow
        Dim dtLinea As DataTable
        Dim drlinea As DataRow
        Dim sImporte As String
        Dim dFechaVenci As Date

        ' Single quotes in the document number are doubled so the value stays inside the SQL
        ' literal, while the table and column names are concatenated unchanged. Every matching row
        ' gets its own file.
        sSQL = "SELECT * FROM " & sTabla & " WHERE " & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "'"
        dtFacturas = objFunciones.LlenarDataTable(sSQL)

        For Each drFactura In dtFacturas.Rows
            ' The name is RutaPDF, a backslash, the current time as dd-hh-mm-ss, a dash, the
            ' document number and .xml. For example, at 15:04:09 on day 7 with document A12 it
            ' becomes 07-03-04-09-A12.xml, because hh is the 12-hour clock. False makes a
            ' same-named file be overwritten.
            SW = New System.IO.StreamWriter(objConfiguracion.struConfiUsuarios.RutaPDF & "\" & Format(Now(), "dd-hh-mm-ss") & "-" & sNumDocumento & ".xml", False)
            ' Finally closes the writer even when a conversion below throws partway through, so a
            ' partial file remains and the exception continues upward without reaching Me.Close.
            Try

            SW.WriteLine("<?xml version=" & DQ & "1.0" & DQ & " encoding=" & DQ & "ISO-8859-1" & DQ & "?>")
            SW.WriteLine("<fe:Facturae xmlns:ds=" & DQ & "http://www.w3.org/2000/09/xmldsig#" & DQ & " xmlns:fe = " & DQ & "http://www.facturae.es/Facturae/2009/v3.2/Facturae" & DQ & ">")
            SW.WriteLine("<FileHeader>")
            SW.WriteLine("<SchemaVersion>3.2</SchemaVersion>")
            SW.WriteLine("<Modality>" & txtModalidad.Text & "</Modality>")
            SW.WriteLine("<InvoiceIssuerType>EM</InvoiceIssuerType>")
            SW.WriteLine("<Batch>")
            SW.WriteLine("<BatchIdentifier>" & txtIdentiLote.Text & "</BatchIdentifier>")
            ' Each file carries exactly one invoice, so the count is fixed at 1, and the three
            ' batch totals all repeat the amount from the column named by sNombreCampoTotal.
            SW.WriteLine("<InvoicesCount>1</InvoicesCount>")
            SW.WriteLine("<TotalInvoicesAmount>")
            ' sImporte is reused for every amount in the file: CalculateDecimals is given the
            ' value and a decimal count, and its text is written before the next assignment
            ' replaces it.
            sImporte = objFunciones.CalculateDecimals(drFactura.Item(sNombreCampoTotal), 2)
            SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
            SW.WriteLine("</TotalInvoicesAmount>")
            SW.WriteLine("<TotalOutstandingAmount>")
            SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
            SW.WriteLine("</TotalOutstandingAmount>")
            SW.WriteLine("<TotalExecutableAmount>")
            SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
            SW.WriteLine("</TotalExecutableAmount>")
            SW.WriteLine("<InvoiceCurrencyCode>EUR</InvoiceCurrencyCode>")
            SW.WriteLine("</Batch>")
            SW.WriteLine("</FileHeader>")
            SW.WriteLine("<Parties>")
            SW.WriteLine("<SellerParty>")
            SW.WriteLine("<TaxIdentification>")
            ' Seller and buyer are given the same person-type and residence-type codes, both taken
            ' from the same two form boxes.
            SW.WriteLine("<PersonTypeCode>" & txtTipoPersona.Text & "</PersonTypeCode>")
            SW.WriteLine("<ResidenceTypeCode>" & txtTipoResidencia.Text & "</ResidenceTypeCode>")
            ' The tax id is stripped of dashes, dots and spaces, upper-cased and prefixed with ES,
            ' e.g. "b-12.345 678" becomes "ESB12345678". The stripped id is stored back in the
            ' text box; the prefixed one is only written.
            txtCifEmpresa.Text = Replace(txtCifEmpresa.Text, "-", "")
            txtCifEmpresa.Text = Replace(txtCifEmpresa.Text, ".", "")
            txtCifEmpresa.Text = Replace(txtCifEmpresa.Text, " ", "")
            Dim sCifEmpresa As String = "ES" & UCase(txtCifEmpresa.Text)
            SW.WriteLine("<TaxIdentificationNumber>" & sCifEmpresa & "</TaxIdentificationNumber>")
            SW.WriteLine("</TaxIdentification>")
            SW.WriteLine("<LegalEntity>")
            ' Names and addresses go through SecurityElement.Escape so that characters such as &
            ' and < become entity references; postcode, town, province, web and e-mail fields are
            ' written as typed.
            SW.WriteLine("<CorporateName>" & System.Security.SecurityElement.Escape(txtNombreEmpresa.Text) & "</CorporateName>")
            SW.WriteLine("<TradeName>" & System.Security.SecurityElement.Escape(txtNombreEmpresa.Text) & "</TradeName>")
            SW.WriteLine("<AddressInSpain>")
            SW.WriteLine("<Address>" & System.Security.SecurityElement.Escape(txtDireccionEmpresa.Text) & "</Address>")
            SW.WriteLine("<PostCode>" & txtCodPosEmpresa.Text & "</PostCode>")
            SW.WriteLine("<Town>" & txtPoblacionEmpresa.Text & "</Town>")
            SW.WriteLine("<Province>" & txtProvinciaEmpresa.Text & "</Province>")
            SW.WriteLine("<CountryCode>ESP</CountryCode>")
            SW.WriteLine("</AddressInSpain>")
            SW.WriteLine("<ContactDetails>")
            ' Telephone and fax keep only their first 15 characters; shorter values pass through
            ' unchanged.
            SW.WriteLine("<Telephone>" & Strings.Left(txtTel1Empresa.Text, 15) & "</Telephone>")
            SW.WriteLine("<TeleFax>" & Strings.Left(txtFaxEmpresa.Text, 15) & "</TeleFax>")
            SW.WriteLine("<WebAddress>" & txtWWW.Text & "</WebAddress>")
            SW.WriteLine("<ElectronicMail>" & txtEmailEmpresa.Text & "</ElectronicMail>")
            SW.WriteLine("</ContactDetails>")
            SW.WriteLine("</LegalEntity>")
            SW.WriteLine("</SellerParty>")
            SW.WriteLine("<BuyerParty>")
            SW.WriteLine("<TaxIdentification>")
            SW.WriteLine("<PersonTypeCode>" & txtTipoPersona.Text & "</PersonTypeCode>")
            SW.WriteLine("<ResidenceTypeCode>" & txtTipoResidencia.Text & "</ResidenceTypeCode>")
            ' The buyer's tax id goes through the same stripping and ES prefix as the seller's
            ' above, and its text box also keeps the stripped value.
            txtCif.Text = Replace(txtCif.Text, "-", "")
            txtCif.Text = Replace(txtCif.Text, ".", "")
            txtCif.Text = Replace(txtCif.Text, " ", "")
            Dim sCif As String = "ES" & UCase(txtCif.Text)
            SW.WriteLine("<TaxIdentificationNumber>" & sCif & "</TaxIdentificationNumber>")
            SW.WriteLine("</TaxIdentification>")
            ' Three centres are written with the role codes fixed by position: Receptor 02,
            ' Pagador 03, Fiscal 01. Each centre uses its number as both code and name, with its
            ' own address boxes.
            SW.WriteLine("<AdministrativeCentres>")
            SW.WriteLine("<AdministrativeCentre>")
            SW.WriteLine("<CentreCode>" & txtNumeroR.Text & "</CentreCode>")
            SW.WriteLine("<RoleTypeCode>02</RoleTypeCode>")
            SW.WriteLine("<Name>" & txtNumeroR.Text & "</Name>")
            SW.WriteLine("<AddressInSpain>")
            SW.WriteLine("<Address>" & System.Security.SecurityElement.Escape(txtDirR.Text) & "</Address>")
            SW.WriteLine("<PostCode>" & txtCPR.Text & "</PostCode>")
            SW.WriteLine("<Town>" & txtPobR.Text & "</Town>")
            SW.WriteLine("<Province>" & txtProvR.Text & "</Province>")
            SW.WriteLine("<CountryCode>ESP</CountryCode>")
            SW.WriteLine("</AddressInSpain>")
            SW.WriteLine("</AdministrativeCentre>")
            SW.WriteLine("<AdministrativeCentre>")
            SW.WriteLine("<CentreCode>" & txtNumeroP.Text & "</CentreCode>")
            SW.WriteLine("<RoleTypeCode>03</RoleTypeCode>")
            SW.WriteLine("<Name>" & txtNumeroP.Text & "</Name>")
            SW.WriteLine("<AddressInSpain>")
            SW.WriteLine("<Address>" & System.Security.SecurityElement.Escape(txtDirP.Text) & "</Address>")
            SW.WriteLine("<PostCode>" & txtCPP.Text & "</PostCode>")
            SW.WriteLine("<Town>" & txtPobP.Text & "</Town>")
            SW.WriteLine("<Province>" & txtProvP.Text & "</Province>")
            SW.WriteLine("<CountryCode>ESP</CountryCode>")
            SW.WriteLine("</AddressInSpain>")
            SW.WriteLine("</AdministrativeCentre>")
            SW.WriteLine("<AdministrativeCentre>")
            SW.WriteLine("<CentreCode>" & txtNumeroF.Text & "</CentreCode>")
            SW.WriteLine("<RoleTypeCode>01</RoleTypeCode>")
            SW.WriteLine("<Name>" & txtNumeroF.Text & "</Name>")
            SW.WriteLine("<AddressInSpain>")
            SW.WriteLine("<Address>" & System.Security.SecurityElement.Escape(txtDirF.Text) & "</Address>")
            SW.WriteLine("<PostCode>" & txtCPF.Text & "</PostCode>")
            SW.WriteLine("<Town>" & txtPobF.Text & "</Town>")
            SW.WriteLine("<Province>" & txtProvF.Text & "</Province>")
            SW.WriteLine("<CountryCode>ESP</CountryCode>")
            SW.WriteLine("</AddressInSpain>")
            SW.WriteLine("</AdministrativeCentre>")
            SW.WriteLine("</AdministrativeCentres>")
            SW.WriteLine("<LegalEntity>")
            SW.WriteLine("<CorporateName>" & System.Security.SecurityElement.Escape(txtNombre.Text) & "</CorporateName>")
            SW.WriteLine("<TradeName>" & System.Security.SecurityElement.Escape(txtNombre.Text) & "</TradeName>")
            SW.WriteLine("<AddressInSpain>")
            SW.WriteLine("<Address>" & System.Security.SecurityElement.Escape(txtDomicilio.Text) & "</Address>")
            SW.WriteLine("<PostCode>" & txtCodPos.Text & "</PostCode>")
            SW.WriteLine("<Town>" & txtPoblacion.Text & "</Town>")
            SW.WriteLine("<Province>" & txtProvincia.Text & "</Province>")
            SW.WriteLine("<CountryCode>ESP</CountryCode>")
            SW.WriteLine("</AddressInSpain>")
            SW.WriteLine("<ContactDetails>")
            SW.WriteLine("<Telephone>" & txtTel.Text & "</Telephone>")
            SW.WriteLine("</ContactDetails>")
            SW.WriteLine("</LegalEntity>")
            SW.WriteLine("</BuyerParty>")
            SW.WriteLine("</Parties>")
            SW.WriteLine("<Invoices>")
            SW.WriteLine("<Invoice>")
            SW.WriteLine("<InvoiceHeader>")
            ' Only the last six characters of strNumFactura are kept, and Int converts them to a
            ' number, which drops leading zeros: a value ending in 000123 is written as 123. A
            ' non-numeric tail makes the conversion throw.
            SW.WriteLine("<InvoiceNumber>" & Int(Strings.Right(drFactura.Item("strNumFactura"), 6)) & "</InvoiceNumber>")
            ' Series, document type and invoice class are constants, the same for every file.
            SW.WriteLine("<InvoiceSeriesCode>Borrador</InvoiceSeriesCode>")
            SW.WriteLine("<InvoiceDocumentType>FC</InvoiceDocumentType>")
            SW.WriteLine("<InvoiceClass>OO</InvoiceClass>")
            SW.WriteLine("</InvoiceHeader>")
            SW.WriteLine("<InvoiceIssueData>")
            ' fecFecha is written in the yyyy-MM-dd form regardless of the current culture's date
            ' format.
            SW.WriteLine("<IssueDate>" & Format(drFactura.Item("fecFecha"), "yyyy-MM-dd") & "</IssueDate>")
            SW.WriteLine("<InvoiceCurrencyCode>EUR</InvoiceCurrencyCode>")
            SW.WriteLine("<TaxCurrencyCode>EUR</TaxCurrencyCode>")
            SW.WriteLine("<LanguageName>es</LanguageName>")
            SW.WriteLine("</InvoiceIssueData>")
            SW.WriteLine("<TaxesOutputs>")
            SW.WriteLine("<Tax>")
            SW.WriteLine("<TaxTypeCode>01</TaxTypeCode>")
            ' The invoice-level tax block always states the rate 21.00 with numTotalImporte as
            ' base and numTotalIva as tax, while each line below writes its own rate from
            ' numTipoIva.
            SW.WriteLine("<TaxRate>21.00</TaxRate>")
            SW.WriteLine("<TaxableBase>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalImporte"), 2)
            SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
            SW.WriteLine("</TaxableBase>")
            SW.WriteLine("<TaxAmount>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalIva"), 2)
            SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
            SW.WriteLine("</TaxAmount>")
            SW.WriteLine("</Tax>")
            SW.WriteLine("</TaxesOutputs>")
            ' The totals map as follows: both gross amounts from numTotalImporte, tax from
            ' numTotalIva, and total, outstanding and executable from numTotalFactura. For
            ' example, 100 + 21 gives 121 three times. Discounts, surcharges and withholdings are
            ' fixed at 0.00.
            SW.WriteLine("<InvoiceTotals>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalImporte"), 2)
            SW.WriteLine("<TotalGrossAmount>" & sImporte & "</TotalGrossAmount>")
            SW.WriteLine("<TotalGeneralDiscounts>0.00</TotalGeneralDiscounts>")
            SW.WriteLine("<TotalGeneralSurcharges>0.00</TotalGeneralSurcharges>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalImporte"), 2)
            SW.WriteLine("<TotalGrossAmountBeforeTaxes>" & sImporte & "</TotalGrossAmountBeforeTaxes>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalIva"), 2)
            SW.WriteLine("<TotalTaxOutputs>" & sImporte & "</TotalTaxOutputs>")
            SW.WriteLine("<TotalTaxesWithheld>0.00</TotalTaxesWithheld>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalFactura"), 2)
            SW.WriteLine("<InvoiceTotal>" & sImporte & "</InvoiceTotal>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalFactura"), 2)
            SW.WriteLine("<TotalOutstandingAmount>" & sImporte & "</TotalOutstandingAmount>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalFactura"), 2)
            SW.WriteLine("<TotalExecutableAmount>" & sImporte & "</TotalExecutableAmount>")
            SW.WriteLine("</InvoiceTotals>")
            SW.WriteLine("<Items>")
            ' If chkAnota is enabled, every line row is read; otherwise rows whose strReferencia
            ' is exactly a single dot are left out. Lines are filtered by sNumDocumento, not by
            ' the current header row, so every file gets the same lines.
            If chkAnota.Enabled = True Then
                sSQL = "SELECT * FROM Con" & sTabla & " WHERE Con" & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "'"
            Else
                sSQL = "SELECT * FROM Con" & sTabla & " WHERE Con" & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "' AND Con" & sTabla & ".strReferencia<>'.'"
            End If
            dtLinea = objFunciones.LlenarDataTable(sSQL)
            For Each drlinea In dtLinea.Rows
                SW.WriteLine("<InvoiceLine>")
                SW.WriteLine("<ItemDescription>" & System.Security.SecurityElement.Escape(drlinea.Item("strDescripcion").ToString()) & "</ItemDescription>")
                ' Quantity is formatted with ###.00 before PuntosXComas is applied, so 2.5 becomes
                ' 2.50 and 0.5 becomes .50 with no leading digit.
                SW.WriteLine("<Quantity>" & objFunciones.PuntosXComas(Format(drlinea.Item("numCantidad"), "###.00"), False) & "</Quantity>")
                SW.WriteLine("<UnitOfMeasure>01</UnitOfMeasure>")
                ' Unit price and total cost are given six decimals. TotalCost is the price times
                ' the quantity before any discount, so 3 units at 10.5 give 31.5.
                sImporte = objFunciones.CalculateDecimals(drlinea.Item("numPrecio"), 6)
                SW.WriteLine("<UnitPriceWithoutTax>" & sImporte & "</UnitPriceWithoutTax>")
                sImporte = objFunciones.CalculateDecimals(drlinea.Item("numPrecio") * drlinea.Item("numCantidad"), 6)
                SW.WriteLine("<TotalCost>" & sImporte & "</TotalCost>")
                ' The discount element is written only for a nonzero numDto, with the rate at four
                ' decimals and the amount from numDescuento; a line without a discount omits the
                ' element entirely.
                If drlinea.Item("numDto") <> 0 Then
                    SW.WriteLine("<DiscountsAndRebates>")
                    SW.WriteLine("<Discount>")
                    SW.WriteLine("<DiscountReason>Descuento</DiscountReason>")
                    sImporte = objFunciones.CalculateDecimals(drlinea.Item("numDto"), 4)
                    SW.WriteLine("<DiscountRate>" & sImporte & "</DiscountRate>")
                    sImporte = objFunciones.CalculateDecimals(drlinea.Item("numDescuento"), 6)
                    SW.WriteLine("<DiscountAmount>" & sImporte & "</DiscountAmount>")
                    SW.WriteLine("</Discount>")
                    SW.WriteLine("</DiscountsAndRebates>")
                End If
                ' GrossAmount and the line's TaxableBase both come from numImporte, at six and two
                ' decimals respectively.
                sImporte = objFunciones.CalculateDecimals(drlinea.Item("numImporte"), 6)
                SW.WriteLine("<GrossAmount>" & sImporte & "</GrossAmount>")
                SW.WriteLine("<TaxesOutputs>")
                SW.WriteLine("<Tax>")
                SW.WriteLine("<TaxTypeCode>01</TaxTypeCode>")
                sImporte = objFunciones.CalculateDecimals(drlinea.Item("numTipoIva"), 2)
                SW.WriteLine("<TaxRate>" & sImporte & "</TaxRate>")
                SW.WriteLine("<TaxableBase>")
                sImporte = objFunciones.CalculateDecimals(drlinea.Item("numImporte"), 2)
                SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
                SW.WriteLine("</TaxableBase>")
                SW.WriteLine("<TaxAmount>")
                sImporte = objFunciones.CalculateDecimals(drlinea.Item("numIva"), 2)
                ' The written tax amount comes from Math.Round to two places, which rounds halves
                ' to even, followed by CStr in the current culture. Any comma is then changed to a
                ' point, so 12.4 is written as 12.4 without a trailing zero.
                sImporte = CStr(Math.Round(drlinea.Item("numIva"), 2))
                sImporte = Replace(sImporte, ",", ".")
                ' Only a value that parses as exactly zero is replaced by the padded 0.00.
                If CDbl(sImporte) = 0 Then sImporte = "0.00"
                SW.WriteLine("<TotalAmount>" & sImporte & "</TotalAmount>")
                SW.WriteLine("</TaxAmount>")
                ' Equivalence surcharge rate and amount are always written as zero.
                SW.WriteLine("<EquivalenceSurcharge>0.00</EquivalenceSurcharge>")
                SW.WriteLine("<EquivalenceSurchargeAmount>")
                SW.WriteLine("<TotalAmount>0.00</TotalAmount>")
                SW.WriteLine("</EquivalenceSurchargeAmount>")
                SW.WriteLine("</Tax>")
                SW.WriteLine("</TaxesOutputs>")
                SW.WriteLine("<AdditionalLineItemInformation> </AdditionalLineItemInformation>")
                SW.WriteLine("</InvoiceLine>")
            Next
            SW.WriteLine("</Items>")
            ' AddDays is late-bound on the column value, so fecFecha must hold a Date; the single
            ' installment falls due 30 days after issue and covers numTotalFactura.
            dFechaVenci = drFactura.Item("fecFecha").AddDays(30)
            SW.WriteLine("<PaymentDetails>")
            SW.WriteLine("<Installment>")
            SW.WriteLine("<InstallmentDueDate>" & Format(dFechaVenci, "yyyy-MM-dd") & "</InstallmentDueDate>")
            sImporte = objFunciones.CalculateDecimals(drFactura.Item("numTotalFactura"), 2)
            SW.WriteLine("<InstallmentAmount>" & sImporte & "</InstallmentAmount>")
            ' Payment means 04 is paired with the form's IBAN, bank, branch and branch address as
            ' the account to be credited.
            SW.WriteLine("<PaymentMeans>04</PaymentMeans>")
            SW.WriteLine("<AccountToBeCredited>")
            SW.WriteLine("<IBAN>" & txtIban.Text & "</IBAN>")
            SW.WriteLine("<BankCode>" & txtEntidad.Text & "</BankCode>")
            SW.WriteLine("<BranchCode>" & txtSucursal.Text & "</BranchCode>")
            SW.WriteLine("<BranchInSpainAddress>")
            SW.WriteLine("<Address>" & System.Security.SecurityElement.Escape(txtDomicilioB.Text) & "</Address>")
            SW.WriteLine("<PostCode>" & txtCodPosB.Text & "</PostCode>")
            SW.WriteLine("<Town>" & txtPoblacionB.Text & "</Town>")
            SW.WriteLine("<Province>" & txtProvinciaB.Text & "</Province>")
            SW.WriteLine("<CountryCode>ESP</CountryCode>")
            SW.WriteLine("</BranchInSpainAddress>")
            SW.WriteLine("</AccountToBeCredited>")
            SW.WriteLine("</Installment>")
            SW.WriteLine("</PaymentDetails>")
            SW.WriteLine("</Invoice>")
            SW.WriteLine("</Invoices>")
            SW.WriteLine("</fe:Facturae> ")
            ' Flush runs before the Close in Finally, so every buffered line is on disk once the
            ' try block ends normally.
            SW.Flush()
            Finally
            SW.Close()
            End Try
        Next
        ' The form closes only after every header row has produced its file; with no rows found,
        ' it closes without writing anything.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns the box red once it is emptied; refilling it leaves the colour unchanged.
    ''' </summary>
    Private Sub txtNumeroR_TextChanged(sender As Object, e As System.EventArgs)
        If txtNumeroR.Text = "" Then txtNumeroR.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Same rule for the Fiscal number, which Crear requires before writing.
    ''' </summary>
    Private Sub txtNumeroF_TextChanged(sender As Object, e As EventArgs) Handles txtNumeroF.TextChanged
        If txtNumeroF.Text = "" Then txtNumeroF.BackColor = Color.Red
    End Sub

    Private Sub txtNumeroP_TextChanged(sender As Object, e As EventArgs) Handles txtNumeroP.TextChanged
        If txtNumeroP.Text = "" Then txtNumeroP.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' If nIdBancoRemesa is still zero, it is first filled from ValoresPorDefecto, then overwritten
    ''' by numID of the focused row, so the focused row decides. CargarBanco runs last so that it
    ''' sees the new id.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        If nIdBancoRemesa = 0 Then nIdBancoRemesa = objFunciones.Vinculo("ValoresPorDefecto", "numBancoRem", "Id", 1, 0, 0, "")
        nIdBancoRemesa = slueViewIdBanco.GetFocusedDataRow.Item("numID")
        CargarBanco()
    End Sub
End Class
