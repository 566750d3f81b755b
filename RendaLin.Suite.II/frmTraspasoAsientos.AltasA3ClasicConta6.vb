' Exports the selected accounting entries in the XDiario table that are not yet transferred to
' fixed-width text files for an external accounting program. The navigation click handler renames
' any earlier Xdiario.txt and Xsubcta.txt with a timestamp and creates new ones. It then walks the
' distinct entries: for customer or supplier invoices, AsientoCC6 writes the entry lines, CtaCC6
' writes the party's account record, and the entry is marked as transferred. AsientoCC6 and CtaCC6
' share the form field sCuenta: the first stores the party subaccount found in the entry, and the
' second reads it and clears it, so they must run in that order. Two more routines write
' StreamWriter records that start with "4" and the company code, one for a party's account data
' and one for a remittance entry.
Imports DevExpress.Spreadsheet
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes one party line for each row of sTabla whose strCtaContable equals strSubCuenta, so no
    ''' match writes nothing and a duplicated account writes duplicate lines. The date is today's
    ''' date, not an entry date, and each field is fixed to the width passed to
    ''' AsignarLongitudCadena, so the layout depends on those widths staying in order.
    ''' </summary>
    Private Sub AltaClienteProveA3SOFTWARE(sTabla As String, strSubCuenta As String, sw As System.IO.StreamWriter, Optional sContrapartida As String = "")
        ' Single quotes in the subaccount are doubled so the value stays inside the SQL string
        ' literal; sTabla is inserted as given.
        Dim sSql As String = "SELECT * FROM " & sTabla & " WHERE strCtaContable='" & Replace(strSubCuenta, "'", "''") & "'"
        Dim sSubCta As String
        Dim sVacio As String
        Dim sLinea As String
        Dim dtReg As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drReg As DataRow

        For Each drReg In dtReg.Rows
            sLinea = "4"
            sLinea = sLinea & sCodigoEmpresa
            sLinea = sLinea & Format(Now(), "yyyyMMdd")
            sLinea = sLinea & "C"
            ' The subaccount is widened by appending zeros: with 8 configured digits "4300001"
            ' becomes "43000010000", and with 9 it gets "000" instead. With any other setting
            ' sSubCta is never assigned, and VB concatenates it as an empty string.
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sSubCta = drReg("strCtaContable") & "0000"
                Case 9
                    sSubCta = drReg("strCtaContable") & "000"
            End Select
            sLinea = sLinea & sSubCta
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strNombre"), 30, False, False)
            ' A constant "N" followed by a zero amount in the same sign, ten digits and two
            ' decimals form that RemesaCliente uses for its amounts.
            sLinea = sLinea & "N+0000000000.00"
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 5, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strNif"), 14, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 2, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strDomici"), 30, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 11, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strPoblaci"), 20, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strCodPos"), 5, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strProvinc"), 15, False, False)
            sLinea = sLinea & "011"
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strTelefo"), 12, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 4, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strMovil"), 12, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("strEmail"), 30, False, False)
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 5, False, False)
            ' The counterpart account is appended without padding, so its width depends entirely
            ' on what the caller passes; the 4 or 3 blanks after it match the zeros added to the
            ' subaccount above.
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sLinea = sLinea & sContrapartida
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 4, False, False)
                Case 9
                    sLinea = sLinea & sContrapartida
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 3, False, False)
            End Select
            sLinea = sLinea & "E"
            sLinea = sLinea & "N"
            sw.WriteLine(sLinea)
        Next
    End Sub

    ''' <summary>
    ''' Writes one remittance line per row of entry sAsiento that is still selected and not
    ''' transferred. Rows are sorted by SUBCTA descending, and the first row after that sort is
    ''' written as the debit side while all later rows are credits, so the sort order decides which
    ''' account is charged.
    ''' </summary>
    Private Sub RemesaCliente(sAsiento As Long, sw As System.IO.StreamWriter)
        Dim sSql As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " ORDER BY SUBCTA DESC"
        Dim nLinea As Integer
        Dim sTipoRegistro As String
        Dim sFecha As String
        Dim sSubCta As String
        Dim sTitulo As String
        Dim sPosicion As String
        Dim sConcepto As String
        Dim sImporte As String
        Dim sMoneda As String
        Dim sVacio As String
        Dim sLinea As String
        Dim dtReg As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drReg As DataRow

        For Each drReg In dtReg.Rows
            ' nLinea counts rows from 1; the side letter, the position letter and the choice of
            ' amount column all depend on it.
            nLinea = nLinea + 1
            sTipoRegistro = "4"
            sLinea = sTipoRegistro
            sLinea = sLinea & sCodigoEmpresa
            ' Unlike the party record, this date comes from the entry row itself.
            sFecha = Format(drReg("FECHA"), "yyyyMMdd")
            sLinea = sLinea & sFecha
            sLinea = sLinea & "0"
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sSubCta = drReg("SUBCTA") & "0000"
                Case 9
                    sSubCta = drReg("SUBCTA") & "000"
            End Select
            sLinea = sLinea & sSubCta
            sTitulo = objFunciones.AsignarLongitudCadena(drReg("Titulo"), 30, False, False)
            sLinea = sLinea & sTitulo
            If nLinea = 1 Then
                sLinea = sLinea & "D"
            Else
                sLinea = sLinea & "H"
            End If
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 10, False, False)
            ' Position letters: "I" for the first row, "U" for the last, "M" between. With a
            ' single row the first test wins, giving "I"; with two rows they are "I" and "U".
            If nLinea = 1 Then
                sPosicion = "I"
            ElseIf nLinea = dtReg.Rows.Count Then
                sPosicion = "U"
            Else
                sPosicion = "M"
            End If
            sLinea = sLinea & sPosicion
            ' Strings.Right keeps the last 30 characters of a longer concept, so its beginning is
            ' cut rather than its end; shorter concepts are then padded to 30.
            sConcepto = objFunciones.AsignarLongitudCadena(Strings.Right(drReg("Concepto"), 30), 30, False, False)
            sLinea = sLinea & sConcepto
            ' The first row exports its EURODEBE and later rows their EUROHABER; the other column
            ' of each row is not written.
            If nLinea = 1 Then
                ' The leftmost "0" forces all ten integer digits: 1234.5 gives "0000001234.50", so
                ' with the "+" the field is always 14 characters for amounts below ten thousand
                ' million. Where the culture's decimal separator is a comma, Format yields
                ' "0000001234,50" and the Replace below turns it into a dot.
                sImporte = "+" & Format(drReg("EURODEBE"), "0#########.00")
            Else
                sImporte = "+" & Format(drReg("EUROHABER"), "0#########.00")
            End If
            sImporte = Replace(sImporte, ",", ".")
            sLinea = sLinea & sImporte
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sVacio, 139, False, False)
            sMoneda = "E"
            sLinea = sLinea & sMoneda
            sLinea = sLinea & "N"
            sw.WriteLine(sLinea)
        Next
    End Sub

    Private Sub nbClasicConta6_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbClasicConta6.ElementClick
        Dim dtCabeceras As DataTable
        Dim drReg As DataRow
        Dim sSql As String
        Dim msgres As MsgBoxResult

        ' An empty path stops the export before any file or table is touched.
        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If

        msgres = objMsgBoxVoz.Show("Ha seleccionado la opción CLASIC CONTA CONTA 6 ¿Desea continuar?", False, True, False, "", "")

        If msgres <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Earlier export files are renamed, not overwritten, by inserting a ddMMyyyyHHmmss stamp
        ' into the name; declining this prompt ends the export and leaves both files as they are.
        If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt") <> "" Or Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.txt") <> "" Then
            msgres = objMsgBoxVoz.Show("Se RENOMBRARÁN los Archivos de Asientos del Último Traspaso Realizado: (Xdiario.txt) y (Xsubcta.txt). ¿Desea Continuar?", False, True, False, "", "")

            If msgres = MsgBoxResult.Yes Then
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt") <> "" Then
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt", "Xdiario" & Format(Now(), "ddMMyyyyHHmmss") & ".txt")
                End If

                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.txt") <> "" Then
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.txt", "Xsubcta" & Format(Now(), "ddMMyyyyHHmmss") & ".txt")
                End If
            Else
                Exit Sub
            End If
        End If

        Dim sFichero As String = objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt"
        ' Xdiario.txt is created before the Try, so the Finally only runs once it exists; if
        ' creating XsubCta.txt then throws, the Finally still closes Xdiario.txt, and FsCta starts
        ' as Nothing so it is closed only if it was opened.
        Dim FsFich As FileStream = File.Create(sFichero)
        Dim FsCta As FileStream = Nothing

        Try
        Dim sFicheroCtas As String = objConfiguracion.struConfiGeneral.RutaContabilidad & "\XsubCta.txt"
        FsCta = File.Create(sFicheroCtas)

        ' DISTINCT works on the pair, so an entry number with rows tagged with two tables comes
        ' back twice. The first pass writes and marks it, and the second AsientoCC6 call then
        ' finds no rows with BOLTRAS=0. Ascending order writes the entries by number.
        sSql = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"

        dtCabeceras = objFunciones.LlenarDataTable(sSql)

        For Each drReg In dtCabeceras.Rows
            Select Case drReg("TABLA")
                Case "FacClientes"
                    ' AsientoCC6 must run before CtaCC6 because it sets sCuenta, which CtaCC6
                    ' reads; the Boolean chooses the customer or the supplier prefix rules.
                    AsientoCC6(drReg("ASIEN"), FsFich, True)
                    CtaCC6(FsCta, "Clientes")
                Case "FacProveedores"
                    AsientoCC6(drReg("ASIEN"), FsFich, False)
                    CtaCC6(FsCta, "Proveedores")
                Case "CajaMovi"
                    Continue For
                Case "RemesasCli"
                    Continue For
                Case Else
                    Continue For
            End Select

            ' Only invoice entries, whose lines were written above, are marked. The cases that
            ' write nothing leave their entries to be transferred.
            objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & drReg("ASIEN"))
        Next
        Finally
        FsFich.Close()
        If FsCta IsNot Nothing Then FsCta.Close()
        End Try

        ' Seleccionar runs only after both files are closed, and it is skipped if anything in the
        ' Try throws, because the exception propagates after the Finally.
        Seleccionar()
    End Sub

    ''' <summary>
    ''' Writes one 869-character line for each row of entry nAsiento that is still selected and not
    ''' transferred. The trailing column comments count characters: the fixed widths add up to 868
    ''' before the final "E". Amounts go through PuntosXComas and are padded to 16 characters. As a
    ''' side effect it stores the party subaccount in sCuenta.
    ''' </summary>
    Private Sub AsientoCC6(nAsiento As Long, fs As System.IO.FileStream, bCliente As Boolean)
        Dim sSql As String
        Dim drReg As DataRow
        Dim sLinea As String
        Dim dtReg As DataTable

        sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " ORDER BY SUBCTA DESC"

        dtReg = objFunciones.LlenarDataTable(sSql)

        For Each drReg In dtReg.Rows
            ' Each width passed to AsignarLongitudCadena equals the span in the column comment
            ' beside it, so changing one width shifts every later column.
            sLinea = objFunciones.AsignarLongitudCadena(drReg("ASIEN"), 6, False, False)                                                          'Col 1 a 6
            sLinea = sLinea & Format(drReg("FECHA"), "yyyyMMdd")                                                                    'Col 7 a 14
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("SUBCTA"), 12, False, False)                                               'Col 15 a 26
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 28, False, False)                                                            'Col 27 a 54
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drReg("CONCEPTO"), 25, False, False)                                             'Col 55 a 79
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 50, False, False)                                                            'Col 80 a 129
            ' NumeroDocumento10: "AB-01/000123" becomes "AB-0100123", and "FAC12" gives "FAC12     ".
            sLinea = sLinea & NumeroDocumento10(drReg("sDOCUMENTO")) 'Col 130 a 139
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 3, False, False)                                                             'Col 140 a 142
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 6, False, False)                                                             'Col 143 a 148
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 90, False, False)                                                            'Col 149 a 238
            ' Customer example: rows 7000000, 4770000 and 4300001, sorted descending. The 70 and
            ' 47 rows get only a credit amount, the 43 row gets only a debit amount, and sCuenta
            ' ends as 4300001. If an entry holds several 43 rows, sCuenta keeps the last one
            ' written.
            If bCliente Then
                ' A row whose SUBCTA starts with none of the tested prefixes gets its debit and
                ' credit amounts in the two 16-character amount fields.
                If Strings.Left(drReg("SUBCTA"), 2) = "70" Or Strings.Left(drReg("SUBCTA"), 2) = "47" Then                                          'En el caso del Cliente en Haber como Ingreso o Cuentas Pendientes de Cobro
                    sLinea = sLinea & "0000000000000000"                                                                                'Col 239 a 254
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EUROHABER"), False), 16, False, False)             'Col 255 a 270 Importe Total sin Iva
                ElseIf Strings.Left(drReg("SUBCTA"), 2) = "43" Then                                                                             'En el caso del Cliente COBROS
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EURODEBE"), False), 16, False, False)              'Col 239 a 254 Importe de Cobro  
                    sLinea = sLinea & "0000000000000000"                                                                                'Col 255 a 270
                    sCuenta = drReg("SUBCTA")
                Else
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EURODEBE"), False), 16, False, False)              'Col 239 a 254
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EUROHABER"), False), 16, False, False)             'Col 255 a 270
                End If
            Else
                ' Supplier rules mirror the customer ones: 60 and 47 rows keep only the debit, and
                ' the 40 row keeps only the credit and sets sCuenta. A 47 row is a credit for
                ' customers but a debit here.
                If Strings.Left(drReg("SUBCTA"), 2) = "60" Or Strings.Left(drReg("SUBCTA"), 2) = "47" Then                                           'En el caso del Proveedor DEBE Compra
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EURODEBE"), False), 16, False, False)              'Col 239 a 254
                    sLinea = sLinea & "0000000000000000"                                                                                'Col 255 a 270
                ElseIf Strings.Left(drReg("SUBCTA"), 2) = "40" Then                                                                             'En el caso del Proveedor Haber Cta Proveedor
                    sLinea = sLinea & "0000000000000000"                                                                                'Col 239 a 254
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EUROHABER"), False), 16, False, False)             'Col 255 a 270
                    sCuenta = drReg("SUBCTA")
                Else
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EURODEBE"), False), 16, False, False)              'Col 239 a 254
                    sLinea = sLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drReg("EUROHABER"), False), 16, False, False)             'Col 255 a 270
                End If
            End If
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 68, False, False)                                                            'Col 271 a 338
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 1, False, False)                                                             'Col 339
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 529, False, False)                                                           'Col 340 a 868
            sLinea = sLinea & "E"                                                                                                   'Col 869
            ' UTF8Encoding(True) only controls whether a preamble is offered; GetBytes never
            ' includes it, so no byte-order mark is written. Characters outside ASCII take two or
            ' more bytes, so byte offsets in the file can exceed the character columns.
            Dim myEncoding As New UTF8Encoding(True)
            Dim fl As Byte() = myEncoding.GetBytes(sLinea + vbCrLf)
            fs.Write(fl, 0, fl.Length)

        Next
    End Sub

    ''' <summary>
    ''' Writes one 444-character account record for the subaccount in sCuenta, read from the table
    ''' the handler passes (Clientes or Proveedores), then clears sCuenta. Nothing is written when
    ''' sCuenta is empty or no row matches; in the second case sCuenta keeps its value into the next
    ''' call.
    ''' </summary>
    Private Sub CtaCC6(fs As System.IO.FileStream, sTabla As String)
        Dim sSql As String
        Dim dtcli As DataTable
        Dim drcli As DataRow
        Dim sLinea As String
        Dim sId As String
        Dim nCodTipo As Integer

        If sCuenta = "" Then
            Exit Sub
        End If

        sSql = "SELECT strCtaContable, strNombre, strNif, strDomici, strPoblaci, strProvinc, strCodPos, strFax, strEmail, numTipoIva" _
               & " FROM " & sTabla _
               & " WHERE strCtaContable='" & Replace(sCuenta, "'", "''") & "'"

        dtcli = objFunciones.LlenarDataTable(sSql)

        If dtcli.Rows.Count > 0 Then
            ' Only the first matching row is used, so a duplicated account code still yields a
            ' single record.
            drcli = dtcli.Rows(0)
            sLinea = objFunciones.AsignarLongitudCadena(drcli("strCtaContable"), 12, False, False)                                    'Col 1 a 12
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strNombre"), 40, False, False)                                'Col 13 a 52
            sId = drcli("strNif")
            ' Separators are stripped from the tax id before it is padded to 15, so "12.345.678-Z"
            ' is written as "12345678Z".
            sId = Replace(sId, "-", "")
            sId = Replace(sId, ".", "")
            sId = Replace(sId, "/", "")
            sId = Replace(sId, " ", "")
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(sId, 15, False, False)                                               'Col 53 a 67
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strDomici"), 35, False, False)                                'Col 68 a 102
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strPoblaci"), 25, False, False)                               'Col 103 a 127
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strProvinc"), 20, False, False)                               'Col 128 a 147
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strCodPos"), 5, False, False)                                 'Col 148 a 152
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 8, False, False)                                                 'Col 153 a 160
            sLinea = sLinea & "G"                                                                                       'Col 161
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 46, False, False)                                                'Col 162 a 207

            ' Both the key and the result are treated as integers in the Vinculo lookup on
            ' TiposIva, and the value returned is padded to the five-character field that follows.
            nCodTipo = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", drcli("numTipoIva"), Funciones.NumTipoDato.EsInteger, Funciones.NumTipoDato.EsInteger, "")    'Col 208 a 212

            sLinea = sLinea & objFunciones.AsignarLongitudCadena(nCodTipo, 5, False, False)                                           'Col 208 a 212
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 5, False, False)                                                 'Col 213 a 217
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strFax"), 15, False, False)                                   'Col 218 a 232
            sLinea = sLinea & objFunciones.AsignarLongitudCadena(drcli("strEmail"), 50, False, False)                                 'Col 233 a 282
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 100, False, False)                                               'Col 283 a 382
            sLinea = sLinea & "1"                                                                                       'Col 383
            sLinea = sLinea & "ES"                                                                                      'Col 384 a 385
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 9, False, False)                                                 'Col 386 a 394
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 45, False, False)                                                'Col 395 a 439
            sLinea = sLinea & objFunciones.AsignarLongitudCadena("", 5, False, False)                                                 'Col 440 a 444

            Dim myEncoding As New UTF8Encoding(True)
            Dim fl As Byte() = myEncoding.GetBytes(sLinea + vbCrLf)
            fs.Write(fl, 0, fl.Length)

            ' Clearing sCuenta means a later entry without a 43 or 40 row makes this method write
            ' nothing, instead of repeating the previous party's record.
            sCuenta = ""
        End If
    End Sub
End Class
