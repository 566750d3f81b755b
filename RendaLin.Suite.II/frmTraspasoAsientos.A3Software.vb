Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "A3 SOFTWARE"

    ''' <summary>
    ''' Writes the class "1" line for the customer or supplier account of one entry. Only the first
    ''' matching row is used, and nothing is written if none matches.
    ''' </summary>
    Private Sub A3AsientosFACTURAS1LINEA(ByVal sAsiento As Long, ByVal sw As System.IO.StreamWriter, ByVal bFacVenta As Boolean, ByVal sSubCta As String)

        ' Reads only rows that are selected and not yet transferred, for this entry and this
        ' account. Single quotes are doubled so an account containing one stays inside the SQL
        ' literal.
        Dim sSQL As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " AND SUBCTA='" & Replace(sSubCta, "'", "''") & "' ORDER BY SUBCTA ASC"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow

        Dim sCadena As String

        Dim sFecha As String
        Dim sClase As String
        Dim sTitulo As String
        Dim sTipoFico As String
        Dim sInstruc As String

        Dim sImporteBase As String
        Dim sCaracteresBase As String

        Dim sNif As String
        Dim sNombre As String
        Dim sCodigoPago As String
        Dim sTextoSitua As String

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)

            If bFacVenta = True Then
                sNif = objFunciones.Vinculo("Clientes", "strNif", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                sNombre = objFunciones.Vinculo("Clientes", "strNombre", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Else
                sNif = objFunciones.Vinculo("Proveedores", "strNif", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            End If

            ' Separators are removed so the tax id fits the 14-position field. For example,
            ' "B-12.345.678" becomes "B12345678".
            sNif = Replace(sNif, "-", "")
            sNif = Replace(sNif, ".", "")
            sNif = Replace(sNif, "/", "")
            sNif = Replace(sNif, " ", "")

            'CONSTRUCCIÓN DE LOS APUNTES EN VENTAS A3 SOFTWARE:
            '01 – SINCRO X
            '07 – SINCRO DE ASIENTO
            '04 – (POSICIÓN 1-2) + 01|07 DEL PUNTO ANTERIOR (05-06)
            'CÓDIGO DE LA EMPRESA EN LA TABLA CONFIEMPRESA (07-10)
            '1 – FECHA ASIENTO (11-18)
            '1 – NÚMERO DEL ASIENTO (19-20)
            'COPIAMOS LA SUBCUENTA PARA APUNTE DE VENTAS (21-32)
            'TITULO SUBCUENTA (33-62)
            '1 – TIPO DOCUMENTO  VENTAS FACTURA=1 ; R.RECTIFICATIVA=2 (63)
            'NUMERO DEL DOCUMENTO (64-78)
            'I- ALTAS U- UPDATE D-DELETE (79)
            'TITULO ASIENTO (SALDOS EN A3 EXTRACTOS) (80-131)
            'LOS XML ENCONTRADOS ……       +0000000014.60 (132-145)
            'BASE IMPONIBLE               01+0000000014.60 (132-146)
            '1 – ORDEN DE LA BASE         01      (146-147)
            '- SIGNO IMPORTE              (no)+             (148)
            'BASE IMPONIBLE               0000000014.60 (149-162)
            'LO IMPORTANTE DE TOMAR DOS DIGITOS DE DECIMALES EN EL IMPORTE,
            'SI EL SEPARADOR ES PUNTO Ó COMA INDISTINTAMENTE
            '- NIF IDENTIFICACIÓN (163-176) cifra de 14 caracteres de izquierda a derecha. (sNif)
            'NOMBRE CLIENTE (177-216) ;)
            'SITUACIÓN RECIBO (217-221)
            'CÓDIGO DE PAGO (222-223)
            'FECHA DEL ASIENTO (224-231)
            'FECHA DEL SERVICIO (232-239) (PODEMOS IGUALARLO AL ANTERIOR)
            'I/V (INTRA/EXTRA) (240)
            'N/I (SI/NO INVERSORES) (241)

            sCadena = "4"

            sCadena = sCadena & sCodigoEmpresa

            sFecha = Format(dr.Item("FECHA"), "yyyyMMdd")

            sCadena = sCadena & sFecha

            ' The class marks which line of the invoice this is: "1" here, "9" for the income or
            ' expense line, and "V" for the third line.
            sClase = "1"

            sCadena = sCadena & sClase

            Dim sSubcuenta As String

            ' Both cases give a 12-position account, filling positions 21-32 of the layout: 8
            ' digits plus "0000", or 9 digits plus "000". No other DigitosConta value is handled.
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sSubcuenta = dr.Item("SUBCTA") & "0000"
                Case 9
                    sSubcuenta = dr.Item("SUBCTA") & "000"
            End Select

            sCadena = sCadena & sSubcuenta

            ' Title field of 30 positions, matching 33-62 in the layout above.
            sTitulo = objFunciones.AsignarLongitudCadena(dr.Item("Titulo"), 30, False, False)

            sCadena = sCadena & sTitulo

            If bFacVenta = True Then
                sTipoFico = "1" 'VENTAS
            Else
                sTipoFico = "2" 'COMPRAS
            End If

            sCadena = sCadena & sTipoFico

            sCadena = sCadena & NumeroDocumento10(dr.Item("sDOCUMENTO"))

            sInstruc = "I"

            sCadena = sCadena & sInstruc

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(dr.Item("Concepto"), 30, False, False)

            sCaracteresBase = Microsoft.VisualBasic.Left(dr.Item("SUBCTA"), 1)

            ' The amount block is written only when the account starts with "4". For any other
            ' account the block is left out entirely.
            If sCaracteresBase = "4" Then
                If bFacVenta = True Then
                    ' The format gives ten integer digits and two decimals. For example, 14.6
                    ' gives "+0000000014.60". Sales use the debit column of the account and
                    ' purchases use the credit column.
                    sImporteBase = "+" & Format(dr.Item("EURODEBE"), "0#########.00")
                Else
                    sImporteBase = "+" & Format(dr.Item("EUROHABER"), "0#########.00")
                End If

                ' Format follows the current culture, so a comma decimal separator is turned into
                ' the point the layout expects.
                sImporteBase = Replace(sImporteBase, ",", ".")

                sCadena = sCadena & sImporteBase
            End If

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sCodigoPago, 62, False, False)

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sNif, 14, False, False)
            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sNombre, 40, False, False)
            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sTextoSitua, 5, False, False)
            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sCodigoPago, 2, False, False)

            ' The same entry date is written twice, once as the entry date and once as the service
            ' date, per the layout above.
            sFecha = Format(dr.Item("FECHA"), "yyyyMMdd")
            sCadena = sCadena & sFecha

            sFecha = Format(dr.Item("FECHA"), "yyyyMMdd")
            sCadena = sCadena & sFecha

            ' These fill the last two positions, 240 and 241, of the layout.
            sCadena = sCadena & "E"
            sCadena = sCadena & "N"

            sw.WriteLine(sCadena)

        End If

    End Sub

    ''' <summary>
    ''' Writes the class "9" line for an invoice. It carries the income or expense account, the
    ''' base, the VAT rate and quota, and the withholding.
    ''' </summary>
    Private Sub A3AsientosFACTURAS2LINEA(ByVal sAsiento As Long, ByVal sw As System.IO.StreamWriter, ByVal bFacVenta As Boolean, ByVal sSubCta As String)

        Dim sSQL As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " AND SUBCTA='" & Replace(sSubCta, "'", "''") & "' ORDER BY SUBCTA ASC"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow

        Dim sCadena As String

        Dim sFecha As String
        Dim sClase As String
        Dim sTitulo As String
        Dim sTipoFico As String
        Dim sInstruc As String

        Dim sImporteBase As String
        Dim sCaracteresBase As String
        Dim sRelleno As String

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)

            'CONSTRUCCIÓN DE LOS APUNTES EN VENTAS A3 SOFTWARE:
            '01 – SINCRO X
            '07 – SINCRO DE ASIENTO
            '04 – (POSICIÓN 1-2) + 01|07 DEL PUNTO ANTERIOR (05-06)
            'CÓDIGO DE LA EMPRESA EN LA TABLA CONFIEMPRESA (07-10)
            '1 – FECHA ASIENTO (11-18)
            '9 – NÚMERO DEL ASIENTO (19-20)
            'COPIAMOS LA SUBCUENTA  INGRESOS (21-32)
            'TITULO SUBCUENTA (33-62)
            '1 – TIPO DOCUMENTO  VENTAS FACTURA=1 ; R.RECTIFICATIVA=2 (63)
            'NUMERO DEL DOCUMENTO (64-78)
            'I- ALTAS U- UPDATE D-DELETE (79)
            'TITULO ASIENTO (SALDOS EN A3 EXTRACTOS) (80-131)
            'LOS XML ENCONTRADOS ……       +0000000014.60 (132-145)
            'BASE IMPONIBLE               01+0000000014.60 (132-146)
            'SI EL SEPARADOR ES PUNTO Ó COMA INDISTINTAMENTE
            '0 – ORDEN DE LA BASE         01      (146-147)
            '- SIGNO IMPORTE              (no)+             (148)
            'BASE IMPONIBLE               0000000014.60 (149-162)
            'LO IMPORTANTE DE TOMAR DOS DIGITOS DE DECIMALES EN EL IMPORTE, 
            'PORCENTAJE IVA               21.00
            '- SIGNO CUOTA DE IVA         +
            'CUOTA DE IVA                 0000000003.07
            '- SIGNO RECARGO EQUIVALENCIA +
            'CUOTA RECARGO EQUIVALENCIA   0000000000.00
            'PORCENTAJE RETENCIÓN IRPF    00.00
            '- SIGNO RETENCIÓN IRPF       +
            'CUOTA DE RETENCIÓN IRPF      0000000000.00:
            'TABLA RETENCIONES
            'IRPF          POSICIÓN
            '0.00%         S
            '1.00%         F
            '2,00%         E
            '5,00%         L
            'UNIDAD MEDIDA                (vacio) (210-211)
            'UNIDADES                     (vacio) (212-228)
            'UNIDAD MEDIDA               (vacio) (229-230)
            'UNIDADES                           (vacio) (231-239)
            'FORMA CÁLCULO IVA(0=sobrebase, 1 = Sobreimporte)(240)
            'N/I (SI/NO INVERSORES) (241)

            sCadena = "4"

            sCadena = sCadena & sCodigoEmpresa

            sFecha = Format(dr.Item("FECHA"), "yyyyMMdd")

            sCadena = sCadena & sFecha

            sClase = "9"

            sCadena = sCadena & sClase

            Dim sSubcuenta As String

            Dim sSQL2 As String

            If bFacVenta = True Then
                ' Sales take the first account starting with "70" and purchases the first
                ' starting with "6". If none is found, the account and title fields are not
                ' written.
                sSQL2 = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " AND LEFT(SUBCTA, 2) = '70' ORDER BY SUBCTA ASC"
            Else
                sSQL2 = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " AND LEFT(SUBCTA, 1) = '6' ORDER BY SUBCTA ASC"
            End If
            Dim dt2 As DataTable = objFunciones.LlenarDataTable(sSQL2)
            Dim dr2 As DataRow

            If dt2.Rows.Count > 0 Then
                dr2 = dt2.Rows(0)

                Select Case objConfiguracion.struConfiGeneral.DigitosConta
                    Case 8
                        sSubcuenta = dr2.Item("SUBCTA") & "0000"
                    Case 9
                        sSubcuenta = dr2.Item("SUBCTA") & "000"
                End Select

                sCadena = sCadena & sSubcuenta

                sTitulo = objFunciones.AsignarLongitudCadena(dr2.Item("Titulo"), 30, False, False)

                sCadena = sCadena & sTitulo

            End If

            sTipoFico = "C"

            sCadena = sCadena & sTipoFico

            sCadena = sCadena & NumeroDocumento10(dr.Item("sDOCUMENTO"))

            sInstruc = "U"

            sCadena = sCadena & sInstruc

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(dr.Item("Concepto"), 30, False, False)

            sCaracteresBase = Microsoft.VisualBasic.Left(dr.Item("SUBCTA"), 1)

            If sCaracteresBase = "4" Then
                ' "01" is the base order, followed by the sign and the base. For example, 14.60
                ' gives "01+0000000014.60".
                sImporteBase = "01" & "+" & Format(dr.Item("BASEEURO"), "0#########.00")
                sImporteBase = Replace(sImporteBase, ",", ".")
                sCadena = sCadena & sImporteBase
            End If

            ' The VAT rate comes from the first row of the entry with a nonzero IVA. Without one,
            ' the rate is written as "00.00".
            Dim sSQL3 As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " AND IVA <> 0  ORDER BY SUBCTA ASC"
            Dim dt3 As DataTable = objFunciones.LlenarDataTable(sSQL3)
            Dim dr3 As DataRow

            Dim sPorcentajeIVA As String

            If dt3.Rows.Count > 0 Then
                dr3 = dt3.Rows(0)

                ' A rate of 21 is written as "21.00" and a rate of 4 as "04.00".
                sPorcentajeIVA = Replace(Format(dr3.Item("IVA"), "00.00"), ",", ".")
                sCadena = sCadena & sPorcentajeIVA

            Else
                sCadena = sCadena & "00.00"
            End If

            If bFacVenta = True Then
                ' The four-decimal format plus the appended ".00" produce the VAT quota followed
                ' by "00.00". For example, 3.07 gives "+0000000003.0700.00+0000000000.00": quota
                ' "+0000000003.07", then "00.00", then a zero equivalence-surcharge quota.
                sImporteBase = "+" & Format(dr.Item("EUROHABER"), "0#########.0000")
            Else
                sImporteBase = "+" & Format(dr.Item("EURODEBE"), "0#########.0000")
            End If

            sImporteBase = Replace(sImporteBase, ",", ".")
            sCadena = sCadena & sImporteBase
            sCadena = sCadena & ".00" & "+0000000000.00"

            If bFacVenta = False Then
                'DATOS DE RETENCIONES
                Dim dt4 As DataTable = objFunciones.LlenarDataTable("SELECT numPorIrpf, numImporteIrpf FROM FacProveedores WHERE strNumFactura = '" & Replace(dr.Item("sDOCUMENTO") & "", "'", "''") & "' AND numPorIrpf <> 0")
                Dim dr4 As DataRow
                Dim sPorcIRPF As String 'DEBE SER 000.00

                If dt4.Rows.Count > 0 Then
                    dr4 = dt4.Rows(0)
                    ' A rate of 15 is written as "15.00" and a rate of 7 as "07.00".
                    sPorcIRPF = Replace(Format(dr4.Item("numPorIrpf"), "00.00"), ",", ".")
                    sCadena = sCadena & sPorcIRPF
                    ' In this format the "3" and "S" are literal characters after three decimal
                    ' places, so the output has the same shape as the default written below. For
                    ' example, 15.25 gives "+0000000015.2503S".
                    sImporteBase = "+" & Format(dr4.Item("numImporteIrpf"), "0#########.0003S")
                    sImporteBase = Replace(sImporteBase, ",", ".")
                    sCadena = sCadena & sImporteBase
                Else
                    sCadena = sCadena & "00.00" & "+0000000000.0003S"
                End If
            Else
                sCadena = sCadena & "00.00" & "+0000000000.0003S"
            End If

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sRelleno, 77, False, False)

            sCadena = sCadena & "E"
            sCadena = sCadena & "N"

            sw.WriteLine(sCadena)

        End If

    End Sub

    ''' <summary>
    ''' Writes the class "V" line for an invoice, with document type "P", a blank instruction flag,
    ''' the amount, and the entry date.
    ''' </summary>
    Private Sub A3AsientosFACTURAS3LINEA(ByVal sAsiento As Long, ByVal sw As System.IO.StreamWriter, ByVal bFacVenta As Boolean, ByVal sSubCta As String)

        Dim sSQL As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " AND SUBCTA='" & Replace(sSubCta, "'", "''") & "' ORDER BY SUBCTA ASC"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow

        Dim sCadena As String

        Dim sFecha As String
        Dim sClase As String
        Dim sTitulo As String
        Dim sTipoFico As String
        Dim sInstruc As String

        Dim sImporteBase As String
        Dim sCaracteresBase As String
        Dim sRelleno As String

        Dim sNif As String
        Dim sNombre As String

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)

            If bFacVenta = True Then
                sNif = objFunciones.Vinculo("Clientes", "strNif", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                sNombre = objFunciones.Vinculo("Clientes", "strNombre", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            Else
                sNif = objFunciones.Vinculo("Proveedores", "strNif", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "strCtaContable", dr.Item("SUBCTA"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
            End If

            sNif = Replace(sNif, "-", "")
            sNif = Replace(sNif, ".", "")
            sNif = Replace(sNif, "/", "")
            sNif = Replace(sNif, " ", "")

            'CONSTRUCCIÓN DE LOS APUNTES EN VENTAS A3 SOFTWARE:
            '01 – SINCRO X
            '07 – SINCRO DE ASIENTO
            '04 – (POSICIÓN 1-2) + 01|07 DEL PUNTO ANTERIOR (05-06)
            'CÓDIGO DE LA EMPRESA EN LA TABLA CONFIEMPRESA (07-10)
            '1 – FECHA ASIENTO (11-18)
            '1 – NÚMERO DEL ASIENTO (19-20)
            'COPIAMOS LA SUBCUENTA PARA APUNTE DE VENTAS (21-32)
            'TITULO SUBCUENTA (33-62)
            '1 – TIPO DOCUMENTO  VENTAS FACTURA=1 ; R.RECTIFICATIVA=2 (63)
            'NUMERO DEL DOCUMENTO (64-78)
            'I- ALTAS U- UPDATE D-DELETE (79)
            'TITULO ASIENTO (SALDOS EN A3 EXTRACTOS) (80-131)
            'LOS XML ENCONTRADOS ……       +0000000014.60 (132-145)
            'BASE IMPONIBLE               01+0000000014.60 (132-146)
            '1 – ORDEN DE LA BASE         01      (146-147)
            '- SIGNO IMPORTE              (no)+             (148)
            'BASE IMPONIBLE               0000000014.60 (149-162)
            'LO IMPORTANTE DE TOMAR DOS DIGITOS DE DECIMALES EN EL IMPORTE, 
            'SI EL SEPARADOR ES PUNTO Ó COMA INDISTINTAMENTE
            '- NIF IDENTIFICACIÓN (163-176) cifra de 14 caracteres de izquierda a derecha. (sNif)
            'NOMBRE CLIENTE (177-216) ;)
            'SITUACIÓN RECIBO (217-221)
            'CÓDIGO DE PAGO (222-223)
            'FECHA DEL ASIENTO (224-231)
            'FECHA DEL SERVICIO (232-239) (PODEMOS IGUALARLO AL ANTERIOR)
            'I/V (INTRA/EXTRA) (240)
            'N/I (SI/NO INVERSORES) (241)

            sCadena = "4"

            sCadena = sCadena & sCodigoEmpresa

            sFecha = Format(dr.Item("FECHA"), "yyyyMMdd")

            sCadena = sCadena & sFecha

            sClase = "V"

            sCadena = sCadena & sClase

            'Codigo de la subcuenta
            Dim sSubcuenta As String

            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sSubcuenta = dr.Item("SUBCTA") & "0000"
                Case 9
                    sSubcuenta = dr.Item("SUBCTA") & "000"
            End Select

            sCadena = sCadena & sSubcuenta

            sTitulo = objFunciones.AsignarLongitudCadena(dr.Item("Titulo"), 30, False, False)

            sCadena = sCadena & sTitulo

            sTipoFico = "P"

            sCadena = sCadena & sTipoFico

            sCadena = sCadena & NumeroDocumento10(dr.Item("sDOCUMENTO"))

            sInstruc = " "

            sCadena = sCadena & sInstruc

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(dr.Item("Concepto"), 30, False, False)

            sCaracteresBase = Microsoft.VisualBasic.Left(dr.Item("SUBCTA"), 1)

            If sCaracteresBase = "4" Then
                If bFacVenta = True Then
                    sImporteBase = "+" & Format(dr.Item("EURODEBE"), "0#########.00")
                Else
                    sImporteBase = "+" & Format(dr.Item("EUROHABER"), "0#########.00")
                End If

                sImporteBase = Replace(sImporteBase, ",", ".")

                sCadena = sCadena & sImporteBase
            End If

            ' sFecha still holds the entry date formatted above.
            sCadena = sCadena & sFecha

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sRelleno, 131, False, False)

            sCadena = sCadena & "E"
            sCadena = sCadena & "N"

            sw.WriteLine(sCadena)

        End If

    End Sub

    ''' <summary>
    ''' Writes the lines for a collection or payment entry, one per row for the first two rows in
    ''' SUBCTA order. Afterwards it registers the counterpart customer or supplier.
    ''' </summary>
    Private Sub CobroVtoA3SOFTWARE(ByVal sAsiento As Long, ByVal sw As System.IO.StreamWriter)
        Dim sSQL As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " ORDER BY SUBCTA ASC"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow
        Dim bGastos As Boolean
        Dim contador As Integer

        Dim sSubcuenta As String
        Dim sTitulo As String
        Dim sConcepto As String
        Dim sImporte As String
        Dim sFecha As String
        Dim sClase As String
        Dim sTipoFico As String
        Dim sInstruc As String
        Dim sRelleno As String
        Dim sNif As String
        Dim sCadena As String

        For Each dr In dt.Rows
            contador += 1

            ' The first row in SUBCTA order sets the direction for the whole entry. An account
            ' starting with "43" sets bGastos to True, and AltaClienteProveA3SOFTWARE is then
            ' called with "Clientes". Any other first account leads to "Proveedores".
            If contador = 1 Then
                If Microsoft.VisualBasic.Left(dr.Item("SUBCTA"), 2) = "43" Then
                    bGastos = True
                Else
                    bGastos = False
                End If
            End If

            sClase = "4"

            sCadena = sClase

            sCadena = sCadena & sCodigoEmpresa

            sFecha = Format(dr.Item("FECHA"), "yyyyMMdd")

            sCadena = sCadena & sFecha

            sTipoFico = "0"

            sCadena = sCadena & sTipoFico

            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sSubcuenta = dr.Item("SUBCTA") & "0000"
                Case 9
                    sSubcuenta = dr.Item("SUBCTA") & "000"
            End Select

            sCadena = sCadena & sSubcuenta

            sTitulo = objFunciones.AsignarLongitudCadena(dr.Item("Titulo"), 30, False, False)

            sCadena = sCadena & sTitulo

            ' The first row takes H when bGastos is True and D otherwise, and the second row takes
            ' the opposite side. The amount blocks below read the matching EUROHABER or EURODEBE
            ' column, so both must be changed together.
            If contador = 1 Then
                If bGastos = True Then
                    sInstruc = "H"
                Else
                    sInstruc = "D"
                End If
            End If

            If contador = 2 Then
                If bGastos = True Then
                    sInstruc = "D"
                Else
                    sInstruc = "H"
                End If
            End If

            sCadena = sCadena & sInstruc

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(dr.Item("strFormaPagoCobro")), 10, False, False) 'FORMA DE PAGO

            ' sConcepto first carries the I/U flag for this row and is then reused for the
            ' 30-position concept text.
            If contador = 1 Then
                sConcepto = "I"
            End If

            If contador = 2 Then
                sConcepto = "U"
            End If

            sCadena = sCadena & sConcepto

            sConcepto = objFunciones.AsignarLongitudCadena(dr.Item("Concepto"), 30, False, False)

            sCadena = sCadena & sConcepto

            If contador = 1 Then
                If bGastos = True Then
                    sImporte = "+" & Format(dr.Item("EUROHABER"), "0#########.00")
                Else
                    sImporte = "+" & Format(dr.Item("EURODEBE"), "0#########.00")
                End If
                sImporte = Replace(sImporte, ",", ".")
                sCadena = sCadena & sImporte
            End If

            If contador = 2 Then
                If bGastos = True Then
                    sImporte = "+" & Format(dr.Item("EURODEBE"), "0#########.00")
                Else
                    sImporte = "+" & Format(dr.Item("EUROHABER"), "0#########.00")
                End If
                sImporte = Replace(sImporte, ",", ".")
                sCadena = sCadena & sImporte
            End If

            sCadena = sCadena & objFunciones.AsignarLongitudCadena(sRelleno, 137, False, False)
            sCadena = sCadena & "NN"
            sCadena = sCadena & "E"
            sCadena = sCadena & "N"

            ' Only the first two rows produce a line. Any later rows still pass through the loop
            ' and increase contador, but nothing is written for them.
            If contador <= 2 Then
                sw.WriteLine(sCadena)
            End If

            If contador = 1 Then
                ' sNif holds the first row's account code, not a tax id. This is the key passed on
                ' to register the customer or supplier.
                sNif = dr.Item("SUBCTA")
            End If

        Next

        ' With no rows, nothing is written, but this still runs with bGastos False and sNif unset.
        If bGastos = True Then
            'Cliente
            AltaClienteProveA3SOFTWARE("Clientes", sNif, sw, "")
        Else
            'Proveedor
            AltaClienteProveA3SOFTWARE("Proveedores", sNif, sw, "")
        End If

    End Sub

#End Region

    ' The document number in ten positions: one of ten characters or fewer is written once, padded
    ' with spaces; a longer one keeps its first five and last five characters.
    Private Function NumeroDocumento10(ByVal vDoc As Object) As String
        Dim sDoc As String = objFunciones.QuitarNulo(vDoc)
        Return objFunciones.AsignarLongitudCadena(If(Len(sDoc) > 10, Strings.Left(sDoc, 5) & Strings.Right(sDoc, 5), sDoc), 10, False, False)
    End Function

End Class
