' Builds the VAT summary of one document. It groups the document's line rows by VAT and surcharge
' rate, fills up to four rate groups plus a shipping row on the control, applies a percentage or
' fixed-amount commercial discount to each group, and totals the footer. Financing surcharge,
' withholding and IRPF are then taken as percentages of the total taxable base, and the document
' total is derived from them. The summary is passed to GrabarResumenIva and MostrarRef, the shown
' values are rounded, and the document's header row in sTabla is updated with the totals. All
' intermediate state lives in the control's editors, which later steps read back, so the steps
' must run in this order.
Imports DevExpress.XtraEditors

Partial Public Class ctlResumenIva
    Inherits XtraUserControl

#Region "Variables"

#End Region

#Region "Métodos"

#Region "Calcular Resumen IVA"
    ''' <summary>
    ''' Fills the summary for the document whose sNomCampo column equals sNumDoc. sTablaCon is the
    ''' line table that is queried, sTabla is the header table updated at the end, and
    ''' sNombreCampoImpTotal is the header column that receives the document total. bAlquiler
    ''' switches to computing gross and discount from quantity, the sNombrePrecio price column and
    ''' numCoeficiente. bDtoPorImporte chooses between nPorDtoComercial as a percentage and
    ''' nImportePorDto as a fixed amount. The three trailing percentages feed the footer.
    ''' </summary>
    Public Sub CalcularResumenIva(ByVal sNombreCampoImpTotal As String, ByVal sTipoDoc As String, ByVal sNumDoc As String, ByVal sTabla As String, ByVal sTablaCon As String, ByVal sNomCampo As String, ByVal nPortes As Single, ByVal bIvaCliPro As Boolean, ByVal nPorGastosGestion As Single, ByVal nMinGC As Single, ByVal nMaxGC As Single, ByVal nPorDtoComercial As Single, ByVal bAlquiler As Boolean, ByVal sNombrePrecio As String, Optional ByVal nPorRecargoFin As Single = 0, Optional ByVal nPorRetencion As Single = 0, Optional ByVal nPorIrpf As Single = 0, Optional ByVal bDtoPorImporte As Boolean = False, Optional ByVal nImportePorDto As Single = 0)
        Dim sSQL As String
        Dim nCont As Integer
        ' Decimal places used for the SQL sums, the commercial discounts, the footer deductions
        ' and the values written back. Per-group gross, base and VAT are rounded with a literal 2
        ' instead.
        Dim nDecimales As Integer = 2
        Dim sSql2 As String
        Dim rsResumenIva As DataTable
        ' Single quotes are doubled so the number can sit inside the quoted literals of both the
        ' SELECT and the final UPDATE.
        Dim sNumDocSql As String = Replace(sNumDoc, "'", "''")

        Borrar()
        If Not bAlquiler Then
            ' Standard documents sum the stored line amounts, rounded in SQL, for lines with
            ' bolAnotacion = 0. There is one row per pair of VAT and RE rates, so one VAT rate
            ' with two RE rates gives two rows, and the highest VAT rate comes first.
            sSQL = "SELECT " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE, ROUND(Sum(" & sTablaCon & ".numImporte) ," & nDecimales & ") As BI, ROUND(Sum(" & sTablaCon & ".numRE) ," & nDecimales & ") As RE, ROUND(SUM(" & sTablaCon & ".numIva) ," & nDecimales & ") As IVA, ROUND(SUM(" & sTablaCon & ".numTotal) ," & nDecimales & ") As BRUTO, ROUND(SUM(" & sTablaCon & ".numDescuento)," & nDecimales & ") As DTO FROM " & sTablaCon & " WHERE " & sTablaCon & "." & sNomCampo & "='" & sNumDocSql & "' AND " & sTablaCon & ".bolAnotacion = 0 GROUP BY " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE ORDER BY " & sTablaCon & ".numTipoIVA DESC"
        Else
            ' Rental documents use the same grouping and filter, but BRUTO is recomputed as
            ' quantity × price × coefficient and DTO as that times numDto/100. For example, 2 × 50
            ' × 3 at 10% gives 300 gross and 30 discount. No SQL rounding is applied in this
            ' branch.
            sSQL = "SELECT " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE, Sum(" & sTablaCon & ".numImporte)  As BI, Sum(" & sTablaCon & ".numRE) As RE, SUM(" & sTablaCon & ".numIva)  As IVA, SUM(" & sTablaCon & ".numCantidad*" & sTablaCon & "." & sNombrePrecio & "*" & sTablaCon & ".numCoeficiente)  As BRUTO, SUM(" & sTablaCon & ".numCantidad*" & sTablaCon & "." & sNombrePrecio & "*" & sTablaCon & ".numCoeficiente*" & sTablaCon & ".numDto/100) As DTO FROM " & sTablaCon & " WHERE " & sTablaCon & "." & sNomCampo & "='" & sNumDocSql & "' AND " & sTablaCon & ".bolAnotacion = 0 GROUP BY " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE ORDER BY " & sTablaCon & ".numTipoIVA DESC"
        End If

        ' Set before the loop because the shipping block in the first group tests this field. If
        ' the query returns no rows, it keeps the raw nPortes and still enters txtTotalImporte.
        txtImporteTotalPortes.EditValue = nPortes

        rsResumenIva = objFunciones.LlenarDataTable(sSQL)

        ' Sum of the bases of the groups shown, used to share an amount discount between them.
        Dim nBaseDto As Double = 0
        ' Only the first four rows are summed, matching the four groups the loop fills, so an
        ' amount discount is shared only among the displayed groups.
        For nFila As Integer = 0 To Math.Min(rsResumenIva.Rows.Count, 4) - 1
            nBaseDto = nBaseDto + CDbl(objFunciones.QuitarNuloN(rsResumenIva.Rows(nFila)("BI")))
        Next

        ' Rows beyond the fourth match no Case and are left out of every total.
        For Each dr As DataRow In rsResumenIva.Rows
            nCont = nCont + 1

            Select Case nCont
                Case 1
                    txtImporteBruto1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva1.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe1.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe1.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto1.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    ' Group total before any commercial discount: rounded base plus rounded VAT
                    ' plus RE.
                    txtImporteTotal1.EditValue = txtBaseImponible1.EditValue + txtImporteIva1.EditValue + txtImporteRe1.EditValue
                    '--> Base imponible Portes
                    If txtImporteTotalPortes.EditValue <> 0 Then
                        txtBaseImponiblePortes.EditValue = nPortes
                        txtPorIvaPortes.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                        If txtPorIvaPortes.EditValue <> 0 Then
                            ' For example, 10 of shipping at 21% gives 2.1 VAT and a shipping
                            ' total of 12.1. With a zero rate, the VAT field is not written here.
                            txtImporteIvaPortes.EditValue = txtBaseImponiblePortes.EditValue * txtPorIvaPortes.EditValue / 100
                        End If
                        txtImporteTotalPortes.EditValue = txtBaseImponiblePortes.EditValue + txtImporteIvaPortes.EditValue
                    End If
                    '--> descuento en comercial
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            ' The discount is taken from the row's BI, the base is then reduced,
                            ' and VAT is recomputed from the reduced base, replacing the summed
                            ' line VAT. For example, BI 200 at 10% gives 20, a base of 180 and, at
                            ' 21%, VAT of 37.8 and a total of 217.8 plus RE. The recomputed VAT is
                            ' not rounded.
                            txtImporteDtoComer1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible1.EditValue = txtBaseImponible1.EditValue - txtImporteDtoComer1.EditValue
                            txtImporteIva1.EditValue = txtBaseImponible1.EditValue * txtPorIva1.EditValue / 100
                            txtImporteTotal1.EditValue = objFunciones.QuitarNuloN(txtBaseImponible1.EditValue) + objFunciones.QuitarNuloN(txtImporteIva1.EditValue) + objFunciones.QuitarNuloN(txtImporteRe1.EditValue)
                        End If
                    Else
                        ' For example, groups with BI 300 and 100 give nBaseDto 400, so an amount
                        ' of 40 is split 30 and 10. A zero nBaseDto yields no discount rather than
                        ' a division by zero.
                        If nImportePorDto <> 0 Then
                            ' In amount mode nImportePorDto is shared between the groups in proportion
                            ' to their base. txtPorDtoComer is only set in percentage mode.
                            txtImporteDtoComer1.EditValue = If(nBaseDto <> 0, nImportePorDto * CDbl(objFunciones.QuitarNuloN(dr("BI"))) / nBaseDto, 0)
                            txtBaseImponible1.EditValue = txtBaseImponible1.EditValue - txtImporteDtoComer1.EditValue
                            ' As in percentage mode, VAT is recomputed on the reduced base and
                            ' left unrounded.
                            txtImporteIva1.EditValue = txtBaseImponible1.EditValue * txtPorIva1.EditValue / 100
                            txtImporteTotal1.EditValue = objFunciones.QuitarNuloN(txtBaseImponible1.EditValue) + objFunciones.QuitarNuloN(txtImporteIva1.EditValue) + objFunciones.QuitarNuloN(txtImporteRe1.EditValue)
                        End If
                    End If
                ' Groups two to four repeat the first group's steps on their own fields, without
                ' the shipping block.
                Case 2
                    txtImporteBruto2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva2.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe2.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe2.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto2.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    txtImporteTotal2.EditValue = txtBaseImponible2.EditValue + txtImporteIva2.EditValue + txtImporteRe2.EditValue
                    '--> descuento en comercial
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            txtImporteDtoComer2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible2.EditValue = txtBaseImponible2.EditValue - txtImporteDtoComer2.EditValue
                            txtImporteIva2.EditValue = txtBaseImponible2.EditValue * txtPorIva2.EditValue / 100
                            txtImporteTotal2.EditValue = objFunciones.QuitarNuloN(txtBaseImponible2.EditValue) + objFunciones.QuitarNuloN(txtImporteIva2.EditValue) + objFunciones.QuitarNuloN(txtImporteRe2.EditValue)
                        End If
                    Else
                        If nImportePorDto <> 0 Then
                            txtImporteDtoComer2.EditValue = If(nBaseDto <> 0, nImportePorDto * CDbl(objFunciones.QuitarNuloN(dr("BI"))) / nBaseDto, 0)
                            txtBaseImponible2.EditValue = txtBaseImponible2.EditValue - txtImporteDtoComer2.EditValue
                            txtImporteIva2.EditValue = txtBaseImponible2.EditValue * txtPorIva2.EditValue / 100
                            txtImporteTotal2.EditValue = objFunciones.QuitarNuloN(txtBaseImponible2.EditValue) + objFunciones.QuitarNuloN(txtImporteIva2.EditValue) + objFunciones.QuitarNuloN(txtImporteRe2.EditValue)
                        End If
                    End If
                Case 3
                    txtImporteBruto3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva3.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe3.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe3.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto3.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    txtImporteTotal3.EditValue = txtBaseImponible3.EditValue + txtImporteIva3.EditValue + txtImporteRe3.EditValue
                    '--> descuento en comercial
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            txtImporteDtoComer3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible3.EditValue = txtBaseImponible3.EditValue - txtImporteDtoComer3.EditValue
                            txtImporteIva3.EditValue = txtBaseImponible3.EditValue * txtPorIva3.EditValue / 100
                            txtImporteTotal3.EditValue = objFunciones.QuitarNuloN(txtBaseImponible3.EditValue) + objFunciones.QuitarNuloN(txtImporteIva3.EditValue) + objFunciones.QuitarNuloN(txtImporteRe3.EditValue)
                        End If
                    Else
                        If nImportePorDto <> 0 Then
                            txtImporteDtoComer3.EditValue = If(nBaseDto <> 0, nImportePorDto * CDbl(objFunciones.QuitarNuloN(dr("BI"))) / nBaseDto, 0)
                            txtBaseImponible3.EditValue = txtBaseImponible3.EditValue - txtImporteDtoComer3.EditValue
                            txtImporteIva3.EditValue = txtBaseImponible3.EditValue * txtPorIva3.EditValue / 100
                            txtImporteTotal3.EditValue = objFunciones.QuitarNuloN(txtBaseImponible3.EditValue) + objFunciones.QuitarNuloN(txtImporteIva3.EditValue) + objFunciones.QuitarNuloN(txtImporteRe3.EditValue)
                        End If
                    End If
                Case 4
                    txtImporteBruto4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva4.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe4.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe4.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto4.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    txtImporteTotal4.EditValue = txtBaseImponible4.EditValue + txtImporteIva4.EditValue + txtImporteRe4.EditValue
                    '--> descuento en comercial
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            txtImporteDtoComer4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible4.EditValue = txtBaseImponible4.EditValue - txtImporteDtoComer4.EditValue
                            txtImporteIva4.EditValue = txtBaseImponible4.EditValue * txtPorIva4.EditValue / 100
                            txtImporteTotal4.EditValue = objFunciones.QuitarNuloN(txtBaseImponible4.EditValue) + objFunciones.QuitarNuloN(txtImporteIva4.EditValue) + objFunciones.QuitarNuloN(txtImporteRe4.EditValue)
                        End If
                    Else
                        If nImportePorDto <> 0 Then
                            txtImporteDtoComer4.EditValue = If(nBaseDto <> 0, nImportePorDto * CDbl(objFunciones.QuitarNuloN(dr("BI"))) / nBaseDto, 0)
                            txtBaseImponible4.EditValue = txtBaseImponible4.EditValue - txtImporteDtoComer4.EditValue
                            txtImporteIva4.EditValue = txtBaseImponible4.EditValue * txtPorIva4.EditValue / 100
                            txtImporteTotal4.EditValue = objFunciones.QuitarNuloN(txtBaseImponible4.EditValue) + objFunciones.QuitarNuloN(txtImporteIva4.EditValue) + objFunciones.QuitarNuloN(txtImporteRe4.EditValue)
                        End If
                    End If
            End Select

        Next

        'estableciendo el contenido del pie
        txtTotalBruto.EditValue = txtImporteBruto1.EditValue + txtImporteBruto2.EditValue + txtImporteBruto3.EditValue + txtImporteBruto4.EditValue
        ' Gross and line-discount totals exclude shipping, while the base, VAT and total sums
        ' include the shipping row.
        txtTotalDto.EditValue = txtImporteDto1.EditValue + txtImporteDto2.EditValue + txtImporteDto3.EditValue + txtImporteDto4.EditValue
        txtTotalBI.EditValue = txtBaseImponible1.EditValue + txtBaseImponible2.EditValue + txtBaseImponible3.EditValue + txtBaseImponible4.EditValue + txtBaseImponiblePortes.EditValue
        ' Sum of the commercial discounts taken from the groups in either mode; it is stored as
        ' numDescuentoPP.
        txtImpDtoComer.EditValue = txtImporteDtoComer1.EditValue + txtImporteDtoComer2.EditValue + txtImporteDtoComer3.EditValue + txtImporteDtoComer4.EditValue
        txtTotalIVA.EditValue = txtImporteIva1.EditValue + txtImporteIva2.EditValue + txtImporteIva3.EditValue + txtImporteIva4.EditValue + txtImporteIvaPortes.EditValue
        txtTotalRE.EditValue = txtImporteRe1.EditValue + txtImporteRe2.EditValue + txtImporteRe3.EditValue + txtImporteRe4.EditValue
        txtTotalImporte.EditValue = txtImporteTotal1.EditValue + txtImporteTotal2.EditValue + txtImporteTotal3.EditValue + txtImporteTotal4.EditValue + txtImporteTotalPortes.EditValue

        ' Financing surcharge, withholding and IRPF are each a rounded percentage of the total
        ' base, taken after the commercial discount and including shipping. For example, a base of
        ' 1000 with 15% withholding gives 150. A zero percentage leaves its fields untouched.
        If nPorRecargoFin <> 0 Then
            txtPorRecargoFin.EditValue = nPorRecargoFin
            txtImpRecargoFin.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorRecargoFin / 100, nDecimales)
        End If
        If nPorRetencion <> 0 Then
            txtPorRetencion.EditValue = nPorRetencion
            txtImpRetencion.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorRetencion / 100, nDecimales)
        End If
        If nPorIrpf <> 0 Then
            txtPorIrpf.EditValue = nPorIrpf
            txtImporteIrpf.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorIrpf / 100, nDecimales)
        End If

        '-->Total del Documento.......................................
        txtTotalDoc.EditValue = txtTotalImporte.EditValue + txtGastosGestion.EditValue + txtImpRecargoFin.EditValue - txtImpRetencion.EditValue - txtImporteIrpf.EditValue
        ' txtTotalDoc, set just above, adds whatever txtGastosGestion already holds, since this
        ' method never writes it. These two calls run before the rounding below, so any field they
        ' read still holds its unrounded value.
        GrabarResumenIva(sTipoDoc, sNumDoc)
        MostrarRef(sNumDoc, sTabla, sTablaCon, sNomCampo)

        ' Builds the SET list for the header row. Each value except numImpBruto is rounded to
        ' nDecimales and passed through PuntosXComas before being concatenated into the SQL text.
        sSql2 = "numImpBruto=" & objFunciones.PuntosXComas(txtTotalBruto.EditValue, False)
        sSql2 = sSql2 & ",numPortes=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtBaseImponiblePortes.EditValue, nDecimales), False)
        sSql2 = sSql2 & ",numDescuentoPP=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtImpDtoComer.EditValue, nDecimales), False)
        sSql2 = sSql2 & ",numTotalImporte=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalBI.EditValue, nDecimales), False)
        sSql2 = sSql2 & ",numTotalRE=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalRE.EditValue, nDecimales), False)
        sSql2 = sSql2 & ",numTotalIva=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalIVA.EditValue, nDecimales), False)
        ' The document total goes to the column named by the caller, so the same method serves
        ' headers whose total columns have different names.
        sSql2 = sSql2 & "," & sNombreCampoImpTotal & "=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalDoc.EditValue, nDecimales), False)

        ' The shown values are rounded only after the SET list is built. Because each SQL value
        ' was rounded the same way, stored and shown figures agree.
        txtBaseImponiblePortes.EditValue = objFunciones.Redondear(txtBaseImponiblePortes.EditValue, nDecimales)
        txtImpDtoComer.EditValue = objFunciones.Redondear(txtImpDtoComer.EditValue, nDecimales)
        txtTotalBI.EditValue = objFunciones.Redondear(txtTotalBI.EditValue, nDecimales)
        txtTotalRE.EditValue = objFunciones.Redondear(txtTotalRE.EditValue, nDecimales)
        txtTotalIVA.EditValue = objFunciones.Redondear(txtTotalIVA.EditValue, nDecimales)
        txtTotalDoc.EditValue = objFunciones.Redondear(txtTotalDoc.EditValue, nDecimales)

        ' The four client tables store the withholding pair, and every other header table stores
        ' the IRPF pair instead.
        Select Case sTabla
            Case "PreClientes", "PedClientes", "AlbClientes", "FacClientes"
                ' The percentage is written as held in the field, while the amount is rounded
                ' first.
                sSql2 = sSql2 & ",numPorRetencion=" & objFunciones.PuntosXComas(txtPorRetencion.EditValue, False)
                sSql2 = sSql2 & ",numImpRectencion=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtImpRetencion.EditValue, nDecimales), False)
                ' Updates every header row whose sNomCampo equals the document number.
                objFunciones.ExecuteSql("UPDATE " & sTabla & " Set " & sSql2 & " WHERE " & sNomCampo & "='" & sNumDocSql & "'")
            Case Else
                sSql2 = sSql2 & ",numPorIrpf=" & objFunciones.PuntosXComas(txtPorIrpf.EditValue, False)
                sSql2 = sSql2 & ",numImporteIrpf=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtImporteIrpf.EditValue, nDecimales), False)
                objFunciones.ExecuteSql("UPDATE " & sTabla & " Set " & sSql2 & " WHERE " & sNomCampo & "='" & sNumDocSql & "'")
        End Select

    End Sub
#End Region

#End Region


End Class
